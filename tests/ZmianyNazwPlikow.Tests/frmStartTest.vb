' Każdy test przechodzi przez frmStart tak, jak łączy go program: katalog w ustawieniach,
' okno pokazane, kontrolki używane jak przez użytkownika.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit creates a new instance for each test, so every test gets its own temporary directory and
''' form. The settings object is shared, which is why parallel runs are disabled for the assembly.
''' </summary>
Public Class frmStartTest
    Implements IDisposable

    ''' <summary>
    ''' This is the shared Default settings instance, so values written here reach the frmStart
    ''' under test and carry over between tests.
    ''' </summary>
    Private ReadOnly Ustawienia As Global.ZmianyNazwPlikow.My.MySettings = Global.ZmianyNazwPlikow.My.MySettings.Default
    ''' <summary>
    ''' The GUID in "N" format has no hyphens, giving each test its own unique directory name.
    ''' </summary>
    Private ReadOnly sKatalog As String = Path.Combine(Path.GetTempPath(), "ZmianyNazwPlikowTest_" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Holds one entry for each dialog the timer dismissed, in the order they appeared; tests
    ''' assert its count and its contents.
    ''' </summary>
    Private ReadOnly lOkna As New List(Of String)
    ''' <summary>
    ''' The Tick event runs on the UI thread only while messages are pumped, which includes the
    ''' modal loops of ShowDialog and MessageBox.
    ''' </summary>
    Private ReadOnly tOkna As New Timer With {.Interval = 200}
    Private frm As frmStart

    ''' <summary>
    ''' Sets a fixed baseline before each test: the temporary directory, all extensions, and
    ''' Polish-character removal on. A test changes these before calling Otworz when it needs a
    ''' different start.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(sKatalog)
        Ustawienia.PathSource = sKatalog
        Ustawienia.ExpSource = "*"
        Ustawienia.UsunPolskieZnaki = True
        ' Zamyka okna dialogowe jak użytkownik: zapisuje, co pokazały, i naciska ich przycisk.
        AddHandler tOkna.Tick, Sub()
                                   ' The array is a snapshot, because clicking a button closes its
                                   ' form and changes OpenForms during the loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                       If f IsNot frm AndAlso f.Visible AndAlso Not TypeOf f Is frmStart Then
                                           ' Mono trzyma treść MessageBox w polu msgbox_text.
                                           Dim pole = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           ' Where that field doesn't exist, pole is Nothing and
                                           ' adds an empty string. For example, the about window
                                           ' gives "O programie: " followed by its control texts.
                                           lOkna.Add(f.Text & ": " & pole?.GetValue(f) & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                           ' Pressing the first button ends the dialog's modal
                                           ' loop, so the code that opened the dialog continues.
                                           f.Controls.OfType(Of Button).First.PerformClick()
                                       End If
                                   Next
                               End Sub
        tOkna.Start()
    End Sub

    ''' <summary>
    ''' The timer stops first so it can't click anything while the form closes. The recursive delete
    ''' also removes subdirectories that some tests create.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        tOkna.Dispose()
        If frm IsNot Nothing Then frm.Close()
        Directory.Delete(sKatalog, True)
    End Sub

    ''' <summary>
    ''' Each file's content is its own name. The form is created after the files exist and after
    ''' settings change, so its Load sees both.
    ''' </summary>
    Private Sub Otworz(ByVal ParamArray aPliki() As String)
        For Each sPlik As String In aPliki
            File.WriteAllText(Path.Combine(sKatalog, sPlik), sPlik)
        Next
        frm = New frmStart
        frm.Show()
        Application.DoEvents()
    End Sub

    Private Function Nazwy() As String()
        ' Column 0 holds the displayed or proposed name; an empty cell would make ToString fail.
        Return frm.dgvPliki.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToArray
    End Function

    Private Function Zaznaczenia() As String
        ' Column 1 holds the selection flags, joined into one string such as "01".
        Return String.Concat(frm.dgvPliki.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString))
    End Function

    Private Function PlikiNaDysku() As String()
        ' The ordinal sort gives a fixed order: a space (32) sorts before an underscore (95), so
        ' "c d.txt" comes before "c_d.txt".
        Return Directory.GetFiles(sKatalog).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray
    End Function

    <Fact>
    Public Sub StartPokazujePlikiZapisanegoKatalogu()
        Ustawienia.ExpSource = "txt"
        ' The "txt" filter is set before loading, so c.jpg is left out and the rows come sorted.
        Otworz("b.txt", "a.txt", "c.jpg")
        Assert.Equal({"a.txt", "b.txt"}, Nazwy())
        Assert.Equal("txt", frm.cbxExpSource.SelectedItem)
        Assert.Equal(sKatalog, frm.tbxPathSource.Text)
        frm.Close()

        ' With a missing directory, the form is expected to fall back to My Documents and store
        ' that path back into settings.
        Ustawienia.PathSource = Path.Combine(sKatalog, "brak")
        Otworz()
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), Ustawienia.PathSource)
    End Sub

    <Fact>
    Public Sub PokazPlikiFiltrujePoRozszerzeniu()
        Otworz("a.txt", "b.jpg")
        ' Selecting an extension filters the grid and also writes the choice to settings.
        frm.cbxExpSource.SelectedItem = "jpg"
        Assert.Equal({"b.jpg"}, Nazwy())
        Assert.Equal("jpg", Ustawienia.ExpSource)
        frm.cbxExpSource.SelectedItem = "*"
        Assert.Equal({"a.txt", "b.jpg"}, Nazwy())
    End Sub

    <Fact>
    Public Sub PodkreslenieTylkoDlaZaznaczonych()
        Otworz("Ala - ma (kota).jpg", "z b.txt")
        ' Row 1 is unchecked before the option is chosen, so only the first name changes. The " -
        ' " becomes one underscore and ")" becomes a trailing one.
        frm.dgvPliki.Rows(1).Cells(1).Value = 0
        frm.rbnOddzielaniePodkresleniem.Checked = True
        Assert.Equal({"Ala_ma_kota_.jpg", "z b.txt"}, Nazwy())
    End Sub

    <Fact>
    Public Sub KonwencjaPascalowska()
        Otworz("ala ma kota.JPG", "noext (1)")
        frm.rbnKonwencjaPascalowska.Checked = True
        ' The extension is lowercased, the digit from "(1)" is kept, and a name without an
        ' extension gets no dot.
        Assert.Equal({"AlaMaKota.jpg", "Noext1"}, Nazwy())
    End Sub

    <Fact>
    Public Sub SzablonNumerujeZaznaczone()
        Otworz("a.jpg", "b.png", "c.gif", "d.txt")
        frm.dgvPliki.Rows(1).Cells(1).Value = 0
        frm.rbnKonwencjaWgSzablonu.Checked = True
        frm.nudSzablonOdNumeru.Value = 7
        frm.tbxSzablonNazwa.Text = "Wakacje"
        ' Numbering starts at 7 with four digits and counts only checked rows: a is 0007, c is
        ' 0008, d is 0009. Unchecked b.png sorts first.
        Assert.Equal({"b.png", "Wakacje_0007.jpg", "Wakacje_0008.gif", "Wakacje_0009.txt"}, Nazwy())
    End Sub

    <Fact>
    Public Sub UsunPolskieZnakiWedlugUstawienia()
        Ustawienia.UsunPolskieZnaki = False
        Otworz("Zażółć gęślą.txt")
        ' The checkbox starts from the saved setting, so here the Polish letters survive the
        ' conversion.
        Assert.False(frm.cbxUsunPolskieZnaki.Checked)
        frm.rbnOddzielaniePodkresleniem.Checked = True
        Assert.Equal({"Zażółć_gęślą.txt"}, Nazwy())

        frm.cbxUsunPolskieZnaki.Checked = True
        ' Choosing rbnBezZmian and then underscores again re-runs the conversion, this time with
        ' the box checked.
        frm.rbnBezZmian.Checked = True
        frm.rbnOddzielaniePodkresleniem.Checked = True
        Assert.Equal({"Zazolc_gesla.txt"}, Nazwy())
    End Sub

    <Fact>
    Public Sub ZapiszZmianyIPrzywrocOryginal()
        Otworz("a b.txt", "c d.txt", "c_d.txt")
        frm.dgvPliki.Rows(2).Cells(1).Value = 0
        frm.rbnOddzielaniePodkresleniem.Checked = True
        ' "c d.txt" would become "c_d.txt", which already exists as unchecked row 2. That gives an
        ' error dialog first, then a summary counting only a_b.txt.
        frm.btnZapiszZmiany.PerformClick()
        Assert.Equal({"a_b.txt", "c d.txt", "c_d.txt"}, PlikiNaDysku())
        ' After saving, every selection is cleared.
        Assert.Equal("000", Zaznaczenia())
        Assert.Equal(2, lOkna.Count)
        Assert.StartsWith("Błąd", lOkna(0))
        Assert.Contains("Zmieniono: 1 plików.", lOkna(1))

        frm.dgvPliki.Rows(0).Cells(1).Value = 1
        ' Only checked row 0 is renamed back on disk. Row 1 keeps its proposed name from the
        ' failed rename.
        frm.rbnPrzywrocOrginal.Checked = True
        Assert.Equal({"a b.txt", "c d.txt", "c_d.txt"}, PlikiNaDysku())
        Assert.Equal({"a b.txt", "c_d.txt", "c_d.txt"}, Nazwy())
    End Sub

    <Fact>
    Public Sub MenuZaznaczeniaPlikow()
        Otworz("a.txt", "b.txt")
        ' The string indexer finds menu items by their Name.
        Dim menu As ToolStripItemCollection = frm.dgvPliki.ContextMenuStrip.Items
        menu("tsmiOdznaczWszystcmsMenu").PerformClick()
        Assert.Equal("00", Zaznaczenia())
        frm.dgvPliki.Rows(0).Cells(1).Value = 1
        ' Inverting turns "10" into "01".
        menu("tsmiOdwroccmsMenu").PerformClick()
        Assert.Equal("01", Zaznaczenia())
        menu("tsmiZaznaczWszystkiecmsMenu").PerformClick()
        Assert.Equal("11", Zaznaczenia())
    End Sub

    <Fact>
    Public Sub MenuOtworzUruchamiaPlik()
        ' xdg-open, któremu program przekazuje plik, tu tylko zapisuje, co dostało.
        Dim sBin As String = Path.Combine(sKatalog, "bin")
        Directory.CreateDirectory(sBin)
        ' The fake opener writes its first argument, without a newline, to the file "otwarte".
        File.WriteAllText(Path.Combine(sBin, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > """ & sBin & "/otwarte""" & vbLf)
        Process.Start("chmod", "+x " & sBin & "/xdg-open").WaitForExit()
        ' Putting this directory at the front of PATH means this script is found first; the ":"
        ' separator makes this Unix only.
        Environment.SetEnvironmentVariable("PATH", sBin & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim sOtwarte As String = Path.Combine(sBin, "otwarte")
        ' The opened process runs asynchronously, so this polls up to 50 × 100 ms, about 5 s.
        ' ReadAllText throws if the file never appears.
        Dim Otwarte = Function() As String
                          File.Delete(sOtwarte)
                          frm.dgvPliki.ContextMenuStrip.Items("tsmiOtworzcmsMenu").PerformClick()
                          For i As Integer = 1 To 50
                              If File.Exists(sOtwarte) Then Exit For
                              Threading.Thread.Sleep(100)
                          Next
                          Return File.ReadAllText(sOtwarte)
                      End Function

        Ustawienia.ExpSource = "txt"
        Otworz("a b.jpg")
        frm.dgvPliki.ContextMenuStrip.Items("tsmiOtworzcmsMenu").PerformClick()
        ' The "txt" filter leaves the grid empty, so Otwórz only shows a message, and it is the
        ' single dismissed dialog.
        Assert.Contains("Brak plików", lOkna.Single)

        frm.cbxExpSource.SelectedItem = "*"
        ' The path arrives whole, as a single argument with its space intact.
        Assert.Equal(Path.Combine(sKatalog, "a b.jpg"), Otwarte())

        ' Po zapisaniu zmiany plik jest otwierany pod nową nazwą.
        frm.rbnOddzielaniePodkresleniem.Checked = True
        frm.btnZapiszZmiany.PerformClick()
        Assert.Equal(Path.Combine(sKatalog, "a_b.jpg"), Otwarte())
    End Sub

    <Fact>
    Public Sub ZmienKatalogPokazujeWybranyKatalog()
        Dim sInny As String = Path.Combine(sKatalog, "inny")
        Directory.CreateDirectory(sInny)
        File.WriteAllText(Path.Combine(sInny, "x.txt"), "x")
        Otworz("a.txt")
        ' W oknie wyboru katalogu rozwija drzewo do katalogu "inny" i naciska OK.
        tOkna.Stop()
        Dim tDrzewo As New Timer With {.Interval = 300}
        AddHandler tDrzewo.Tick, Sub()
                                     tDrzewo.Stop()
                                     ' The most recently opened form is taken to be the folder
                                     ' dialog.
                                     Dim f As Form = Application.OpenForms.Cast(Of Form).Last
                                     Dim tv As TreeView = f.Controls.OfType(Of TreeView).First
                                     Dim wezel As TreeNode = tv.Nodes(0)
                                     Do Until sInny.Equals(wezel.Tag)
                                         wezel.Expand()
                                         ' Appending "/" stops a partial name from matching: a Tag
                                         ' "/tmp/in" is not a prefix of "/tmp/inny/". The root "/"
                                         ' trims to "" plus "/", so it matches.
                                         wezel = wezel.Nodes.Cast(Of TreeNode).First(Function(k) k.Tag.Equals("MyComputer://") OrElse
                                             (sInny & "/").StartsWith(k.Tag.ToString.TrimEnd("/"c) & "/"))
                                     Loop
                                     tv.SelectedNode = wezel
                                     f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                 End Sub
        ' The timer must start before the click, because the dialog blocks until the tick presses
        ' OK.
        tDrzewo.Start()
        frm.btnZmienKatalog.PerformClick()
        Assert.Equal({"x.txt"}, Nazwy())
        Assert.Equal(sInny, frm.tbxPathSource.Text)
        Assert.Equal(sInny, Ustawienia.PathSource)
    End Sub

    <Fact>
    Public Sub EdytujNazwePlikuZapisujeWpisanaNazwe()
        Otworz("a.txt")
        ' The cell in column 0 becomes current, so the edit applies to the file name.
        frm.dgvPliki.CurrentCell = frm.dgvPliki.Rows(0).Cells(0)
        ' Bez menedżera okien fokus daje oknu xdotool, jak kliknięcie użytkownika.
        Process.Start("xdotool", "windowfocus --sync " & frm.Handle.ToString).WaitForExit()
        Application.DoEvents()
        frm.dgvPliki.ContextMenuStrip.Items("tsmiEdytujNazwecmsMenu").PerformClick()
        Assert.True(frm.dgvPliki.IsCurrentCellInEditMode)
        ' The text is only typed and never committed, so saving must take the value that is still
        ' being edited.
        frm.dgvPliki.EditingControl.Text = "nowa.txt"
        frm.btnZapiszZmiany.PerformClick()
        Assert.Equal({"nowa.txt"}, PlikiNaDysku())
    End Sub

    <Fact>
    Public Sub ONasOtwieraInformacje()
        Otworz()
        ' OnLinkClicked is protected, so reflection raises LinkClicked just as a real click on the
        ' first link would.
        Dim zdarzenie = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        zdarzenie.Invoke(frm.llbONas, {New LinkLabelLinkClickedEventArgs(frm.llbONas.Links(0))})
        Assert.Equal("O programie: Zamknij Wersja 1.0.0.0 ZmianyNazwPlikow", lOkna.Single)
    End Sub

    <Fact>
    Public Sub ZamkniecieProgramuZapisujeUstawienia()
        ' This saves the constructor's baseline to disk, so Reload can only show the new values if
        ' closing the program saved them.
        Ustawienia.Save()
        ' Program startuje przez My.Application; okno zmienia rozszerzenie i opcję, potem jest zamykane.
        Dim tZamknij As New Timer With {.Interval = 300}
        AddHandler tZamknij.Tick, Sub()
                                      tZamknij.Stop()
                                      Dim f As frmStart = Application.OpenForms.OfType(Of frmStart).Single
                                      f.cbxExpSource.SelectedItem = "txt"
                                      f.cbxUsunPolskieZnaki.Checked = False
                                      f.Close()
                                  End Sub
        tZamknij.Start()
        ' This runs the real startup path with no arguments in its own message loop, returning
        ' once the tick closes the form.
        Global.ZmianyNazwPlikow.My.MyProject.Application.Run(New String() {})
        Ustawienia.Reload()
        Assert.Equal({sKatalog, "txt", "False"}, {Ustawienia.PathSource, Ustawienia.ExpSource, Ustawienia.UsunPolskieZnaki.ToString})
    End Sub

End Class
