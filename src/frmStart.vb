''' <summary>
''' Lists the files of one folder that match a chosen extension, proposes new names for the ticked
''' ones and renames them on disk. Each file is a row of dtPliki holding its name at load time
''' (NazwaOld), its extension (ExpOld), the proposed name (NazwaNew) and a 0/1 tick (Wybor);
''' dgvPliki shows the table through bsPliki. The rename-mode radio buttons rebuild NazwaNew from
''' NazwaOld for ticked rows, and btnZapiszZmiany moves each ticked file from NazwaOld to NazwaNew.
''' The folder, extension and Polish-letter option live in My.Settings, which WyswietlPliki and
''' UsunPolskieZnaki read at each call, so a handler must store a new value before calling them.
''' </summary>
Public Class frmStart

    ''' <summary>
    ''' One row per listed file; WyswietlPliki rebuilds the rows, and the rename modes, tick menu
    ''' and save edit them in place.
    ''' </summary>
    Private dtPliki As New DataTable
    ''' <summary>
    ''' Sits between dtPliki and dgvPliki; the handlers read the row count and current row through
    ''' Me.BindingContext(bsPliki).
    ''' </summary>
    Private bsPliki As New BindingSource
    ''' <summary>
    ''' Choices for cbxExpSource; each is placed after "*." as the GetFiles pattern, so "*" gives
    ''' "*.*", which lists every file.
    ''' </summary>
    Private aExpSource As String() = {"*", "asf", "avi", "bmp", "dat", _
                                      "doc", "flv", "gif", "htm", "html", _
                                      "jpeg", "jpg", "mov", "mp3", "mp4", _
                                      "mpg", "mpg4", "pdf", "png", "rtf", "tif", _
                                      "txt", "xml", "wav", "vob", "zip"}


    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Off so the grid keeps only its designer columns instead of adding one per table column.
        Me.dgvPliki.AutoGenerateColumns = False
        ' The columns must exist before the table is bound and filled.
        TworzTablicePlikow()
        bsPliki.DataSource = dtPliki
        ' Fills the table from the saved folder and extension before the grid is bound.
        WyswietlPliki("")
        dgvPliki.DataSource = bsPliki

        'Ustawienie koloru nagłówków
        Me.dgvPliki.EnableHeadersVisualStyles = False
        ' Header colours only take effect with visual styles off; the loop assumes the grid has at
        ' least three columns.
        For i As Integer = 0 To 2
            Me.dgvPliki.Columns.Item(i).HeaderCell.Style.ForeColor = Color.Black
            Me.dgvPliki.Columns.Item(i).HeaderCell.Style.BackColor = Color.LightBlue
        Next

        'Określenie rozszerzenia i katalogu źródłowego
        ' DataSource raises SelectedIndexChanged, which writes "*" into the setting, so the saved
        ' extension is read before it.
        Dim sExpSource As String = My.Settings.ExpSource
        Me.cbxExpSource.DataSource = aExpSource
        ' This raises SelectedIndexChanged again, which stores the saved extension back and
        ' reloads the list with it.
        Me.cbxExpSource.SelectedItem = sExpSource
        ' The box is only shown; every method here reads the folder from My.Settings.PathSource.
        Me.tbxPathSource.Text = My.Settings.PathSource
        Me.cbxUsunPolskieZnaki.Checked = My.Settings.UsunPolskieZnaki

        'Ustawienie fokusu
        Me.dgvPliki.Focus()


    End Sub

    Private Sub TworzTablicePlikow()

        ' Wybor is a Byte holding 1 for a ticked row and 0 for an unticked one; the handlers
        ' compare it with those two values.
        dtPliki.Columns.Add("NazwaOld", Type.GetType("System.String"))
        dtPliki.Columns.Add("ExpOld", Type.GetType("System.String"))
        dtPliki.Columns.Add("NazwaNew", Type.GetType("System.String"))
        dtPliki.Columns.Add("Wybor", Type.GetType("System.Byte"))

        dtPliki.TableName = "dtPliki"
        ' The BindingSource shows the table through DefaultView, so the grid is sorted by the
        ' proposed name and rows move as NazwaNew changes.
        dtPliki.DefaultView.Sort = "NazwaNew"

    End Sub
    ''' <summary>
    ''' Reloads dtPliki from the saved folder and extension and, if sFindPlik names a file there,
    ''' moves the grid's current row to it.
    ''' </summary>
    Private Sub WyswietlPliki(ByVal sFindPlik As String)

        ' A saved folder that no longer exists is replaced by the user's Documents folder, and the
        ' setting keeps the new value.
        If Not System.IO.Directory.Exists(My.Settings.PathSource) Then
            My.Settings.PathSource = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If

        ' Clear drops the rows but keeps the columns and the sort.
        dtPliki.Clear()

        Dim DirInfo As New System.IO.DirectoryInfo(My.Settings.PathSource)
        ' With ExpSource "jpg" the pattern is "*.jpg"; on Windows a three-letter pattern such as
        ' "*.htm" also matches ".html" files.
        Dim Files As IO.FileInfo() = DirInfo.GetFiles("*." + My.Settings.ExpSource)
        Dim File As IO.FileInfo
        Dim newRow As DataRow

        For Each File In Files

            newRow = dtPliki.NewRow

            newRow.BeginEdit()
            newRow.Item("NazwaNew") = File.Name
            ' Every file starts ticked, so a rename mode applies to the whole list until rows are
            ' unticked.
            newRow.Item("Wybor") = 1
            newRow.Item("NazwaOld") = File.Name
            ' FileInfo.Extension includes the dot, e.g. ".jpg", or is empty for a name with no
            ' dot; the rename modes append it as it stands.
            newRow.Item("ExpOld") = File.Extension
            newRow.EndEdit()

            Try

                dtPliki.Rows.Add(newRow)

            Catch ex As System.ApplicationException
                MessageBox.Show(ex.ToString)
            End Try

        Next

        'Zaznaczenie szukanego pliku
        If System.IO.File.Exists(My.Settings.PathSource + "\" + sFindPlik) Then
            ' Every caller here passes "", which makes the tested path the folder itself;
            ' File.Exists is false for a folder, so the current row stays where the reload left
            ' it.
            bsPliki.Position = bsPliki.Find("NazwaNew", sFindPlik)
        End If


    End Sub

    ''' <summary>
    ''' Stores the extension first because WyswietlPliki reads it from the setting, and resets the
    ''' mode to rbnBezZmian, since reloaded rows start with NazwaNew equal to the current names.
    ''' </summary>
    Private Sub cbxExpSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxExpSource.SelectedIndexChanged

        'Wyświetlenie nowego typu plików
        My.Settings.ExpSource = cbxExpSource.SelectedItem
        rbnBezZmian.Checked = True
        WyswietlPliki("")

    End Sub

    Private Sub btnZmienKatalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmienKatalog.Click

        With Me.FolderBrowserDialogSource

            .SelectedPath = My.Settings.PathSource
            .Description = "Katalog źródłowy"

            ' On Cancel nothing changes; on OK the folder is saved before WyswietlPliki runs
            ' because it reads the folder from the setting.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                My.Settings.PathSource = .SelectedPath
                Me.tbxPathSource.Text = My.Settings.PathSource
                rbnBezZmian.Checked = True
                WyswietlPliki("")

            End If

        End With

    End Sub

    ''' <summary>
    ''' Only stores the option; names already proposed are not recomputed, and UsunPolskieZnaki
    ''' reads the value at the next rename-mode run.
    ''' </summary>
    Private Sub cbxUsunPolskieZnaki_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxUsunPolskieZnaki.CheckedChanged

        My.Settings.UsunPolskieZnaki = cbxUsunPolskieZnaki.Checked

    End Sub

    Private Sub llbONas_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbONas.LinkClicked

        Dim frm As New frmInformacja()
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' dgvPliki.EndEdit commits a checkbox still being edited, so the loop sees its value and the
    ''' grid does not write it back afterwards; the two handlers below do the same.
    ''' </summary>
    Private Sub tsmiZaznaczWszystkiecmsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiZaznaczWszystkiecmsMenu.Click

        'Zamknięcie ewentualnej edycji
        dgvPliki.EndEdit()

        'Zaznaczenie wszystkich plików
        For Each myRow As DataRow In dtPliki.Rows
            If myRow.Item("Wybor") = 0 Then
                myRow.BeginEdit()
                myRow.Item("Wybor") = 1
                myRow.EndEdit()
            End If
        Next

    End Sub

    Private Sub tsmiOdznaczWszystcmsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOdznaczWszystcmsMenu.Click

        'Zamknięcie ewentualnej edycji
        dgvPliki.EndEdit()

        'Odznaczenie wszystkich plików
        For Each myRow As DataRow In dtPliki.Rows
            If myRow.Item("Wybor") = 1 Then
                myRow.BeginEdit()
                myRow.Item("Wybor") = 0
                myRow.EndEdit()
            End If
        Next

    End Sub

    Private Sub tsmiOdwroccmsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOdwroccmsMenu.Click

        'Zamknięcie ewentualnej edycji
        dgvPliki.EndEdit()

        'Odwrócenie zaznaczenia plików
        For Each myRow As DataRow In dtPliki.Rows
            ' A ticked row becomes 0 and any other becomes 1.
            If myRow.Item("Wybor") = 1 Then
                myRow.BeginEdit()
                myRow.Item("Wybor") = 0
                myRow.EndEdit()
            Else
                myRow.BeginEdit()
                myRow.Item("Wybor") = 1
                myRow.EndEdit()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Opens the grid's current row with the system's default program; nothing happens if the file
    ''' is found under neither name.
    ''' </summary>
    Private Sub tsmiOtworzcmsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOtworzcmsMenu.Click

        ' Current is only read when bsPliki's view holds at least one row.
        If Me.BindingContext(bsPliki).Count > 0 Then

            Dim rowBindingSource As DataRowView = CType(Me.BindingContext(bsPliki).Current, System.Data.DataRowView)
            ' The file is looked up by NazwaOld, the name it had when the list was loaded, and by
            ' NazwaNew once the rename has been saved.
            Dim fileName As String = My.Settings.PathSource & "\" & rowBindingSource.Item("NazwaOld").ToString()
            If Not System.IO.File.Exists(fileName) Then fileName = My.Settings.PathSource & "\" & rowBindingSource.Item("NazwaNew").ToString()

            If System.IO.File.Exists(fileName) Then
                ' Mono's shell execute does not hand a document on to the desktop's opener, so on
                ' Linux xdg-open gets the file's full path itself.
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    ' The quotes keep a path with spaces as one argument.
                    System.Diagnostics.Process.Start("xdg-open", """" & New System.IO.FileInfo(fileName).FullName & """")
                Else
                    System.Diagnostics.Process.Start(fileName)
                End If
            End If

        Else

            ' Shown when the list is empty.
            MessageBox.Show("Brak plików do zaimportowania do formularza interaktywnego MF.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Focuses the grid and sends F2 then Home, which opens the current cell for editing with the
    ''' caret at the start of its text; SendWait returns after the keys are processed.
    ''' </summary>
    Private Sub tsmiEdytujNazwecmsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEdytujNazwecmsMenu.Click

        Me.dgvPliki.Focus()
        SendKeys.SendWait("{F2}")
        SendKeys.SendWait("{HOME}")

    End Sub
    ''' <summary>
    ''' For ticked rows, moves the file named NazwaNew back to NazwaOld and resets NazwaNew, even
    ''' when no file by that name exists.
    ''' </summary>
    Private Sub rbnPrzywrocOrginal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnPrzywrocOrginal.CheckedChanged

        'Zamknięcie ewentualnej edycji
        dgvPliki.EndEdit()

        'Zmiana nazw plików zaznaczonych
        For Each myRow As DataRow In dtPliki.Rows

            If myRow.Item("Wybor") = 1 Then

                Try

                    If System.IO.File.Exists(My.Settings.PathSource + "\" + myRow.Item("NazwaNew").ToString) Then
                        System.IO.File.Move(My.Settings.PathSource + "\" + myRow.Item("NazwaNew").ToString, _
                                            My.Settings.PathSource + "\" + myRow.Item("NazwaOld").ToString)
                    End If

                    ' Reached only when no exception was thrown, so a failed move leaves the row's
                    ' NazwaNew as it was.
                    myRow.BeginEdit()
                    myRow.Item("NazwaNew") = myRow.Item("NazwaOld")
                    myRow.EndEdit()

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If

        Next

        'Zaznaczenie typu zmiany
        rbnBezZmian.Checked = True

    End Sub
    ''' <summary>
    ''' Builds NazwaNew for each ticked row from NazwaOld: punctuation to spaces, inner dots to
    ''' spaces with ExpOld re-attached, runs of spaces collapsed, spaces to underscores, then the
    ''' optional Polish-letter replacement.
    ''' </summary>
    Private Sub rbnOddzielaniePodkresleniem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnOddzielaniePodkresleniem.CheckedChanged

        ' CheckedChanged also fires when the button is unchecked; this test limits the rename to
        ' its selection.
        If rbnOddzielaniePodkresleniem.Checked Then

            'Zamknięcie ewentualnej edycji
            dgvPliki.EndEdit()

            'Zmiana nazw plików zaznaczonych
            If Me.BindingContext(bsPliki).Count > 0 Then

                Dim sTxt As String
                Dim newRow As DataRow

                For Each newRow In dtPliki.Rows

                    If newRow.Item("Wybor") = 1 Then

                        ' For example, "Moje zdjęcie (1).v2.JPG" becomes "Moje zdjęcie  1
                        ' v2.JPG", then "Moje zdjęcie 1 v2.JPG", then "Moje_zdjęcie_1_v2.JPG", and
                        ' "Moje_zdjecie_1_v2.JPG" with the Polish option on.
                        sTxt = newRow.Item("NazwaOld").ToString
                        sTxt = UsunRozneZnaki(sTxt)
                        sTxt = UsunKropki(sTxt, newRow.Item("ExpOld").ToString)

                        ' Replace works in one pass over non-overlapping pairs, so three spaces
                        ' become two and the loop repeats until no double space remains.
                        While Not sTxt.IndexOf("  ") = -1
                            sTxt = sTxt.Replace("  ", " ")
                        End While

                        ' A space left before the dot stays, so "a (1).jpg" ends as "a_1_.jpg".
                        sTxt = sTxt.Replace(" ", "_")
                        sTxt = UsunPolskieZnaki(sTxt)

                        newRow.BeginEdit()
                        newRow.Item("NazwaNew") = sTxt
                        newRow.EndEdit()
                    End If

                Next

            Else
                MessageBox.Show("Brak plików w katalogu " & My.Settings.PathSource, "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same steps as the underscore mode, but NotacjaPascalowa joins the words, so "a (1).jpg"
    ''' gives "A1.jpg"; an empty list shows no message here.
    ''' </summary>
    Private Sub rbnKonwencjaPascalowska_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnKonwencjaPascalowska.CheckedChanged

        If rbnKonwencjaPascalowska.Checked Then

            'Zamknięcie ewentualnej edycji
            dgvPliki.EndEdit()

            'Zmiana nazw plików zaznaczonych
            If Me.BindingContext(bsPliki).Count > 0 Then

                Dim sTxt As String
                Dim newRow As DataRow

                For Each newRow In dtPliki.Rows

                    If newRow.Item("Wybor") = 1 Then

                        sTxt = newRow.Item("NazwaOld").ToString
                        sTxt = UsunRozneZnaki(sTxt)
                        sTxt = UsunKropki(sTxt, newRow.Item("ExpOld").ToString)

                        While Not sTxt.IndexOf("  ") = -1
                            sTxt = sTxt.Replace("  ", " ")
                        End While

                        sTxt = Me.NotacjaPascalowa(sTxt)
                        sTxt = UsunPolskieZnaki(sTxt)

                        newRow.BeginEdit()
                        newRow.Item("NazwaNew") = sTxt
                        newRow.EndEdit()

                    End If

                Next

            End If

        End If

    End Sub
    ''' <summary>
    ''' Only switches the template inputs on or off; names are rebuilt when the template text or
    ''' start number changes. The Polish-letter box is hidden because template names do not pass
    ''' through UsunPolskieZnaki.
    ''' </summary>
    Private Sub rbnKonwencjaWgSzablonu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnKonwencjaWgSzablonu.CheckedChanged

        If rbnKonwencjaWgSzablonu.Checked Then
            Me.tbxSzablonNazwa.Enabled = True
            Me.nudSzablonOdNumeru.Enabled = True
            Me.cbxUsunPolskieZnaki.Visible = False
        Else
            Me.tbxSzablonNazwa.Enabled = False
            Me.nudSzablonOdNumeru.Enabled = False
            Me.cbxUsunPolskieZnaki.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Handles both the template text and the start number, and does nothing while template mode is
    ''' off.
    ''' </summary>
    Private Sub tbxSzablonNazwa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxSzablonNazwa.TextChanged, nudSzablonOdNumeru.ValueChanged
        If tbxSzablonNazwa.Enabled Then

            'Jeżeli są wpisane jakieś pliki
            If Me.BindingContext(bsPliki).Count > 0 Then

                Dim sNewName As String = ""
                Dim iUstawNumerOd = System.Convert.ToInt32(nudSzablonOdNumeru.Value)

                Dim newRow As DataRow
                ' Numbers follow dtPliki.Rows, the order GetFiles returned rather than the sorted
                ' order the grid shows, and count only ticked rows.
                For Each newRow In dtPliki.Rows

                    If newRow.Item("Wybor") = 1 Then

                        ' With template "Wakacje", start 7 and three ticked ".jpg" rows this gives
                        ' Wakacje_0007.jpg, Wakacje_0008.jpg and Wakacje_0009.jpg; "0000" pads to
                        ' four digits and larger numbers keep all their digits.
                        sNewName = Me.tbxSzablonNazwa.Text + "_" + iUstawNumerOd.ToString("0000") & newRow.Item("ExpOld")
                        iUstawNumerOd += 1
                        newRow.BeginEdit()
                        newRow.Item("NazwaNew") = sNewName
                        newRow.EndEdit()

                    End If

                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Upper-cases the first character and each character after a space, lower-cases the rest and
    ''' drops the spaces. A space before "." or at the end is dropped with no upper-casing, so
    ''' "ala ma kota .JPG" gives "AlaMaKota.jpg".
    ''' </summary>
    Private Function NotacjaPascalowa(ByVal sTxt As String) As String

        Dim sTxtWynikowy As String = ""
        Dim cTxtChar() As Char
        Dim iRozmiarTablicy As Integer

        cTxtChar = sTxt.ToCharArray
        iRozmiarTablicy = cTxtChar.Length - 1

        Dim i As Integer
        For i = 0 To iRozmiarTablicy

            If cTxtChar(i).ToString = " " Then

                ' The next character is written upper-cased and i is advanced past it; callers
                ' collapse double spaces first, so that character is never another space.
                If i < iRozmiarTablicy AndAlso Not cTxtChar(i + 1) = "." Then
                    sTxtWynikowy = sTxtWynikowy + cTxtChar(i + 1).ToString.ToUpper
                    i = i + 1
                End If

            Else
                If (i = 0) Then
                    sTxtWynikowy = sTxtWynikowy + cTxtChar(i).ToString.ToUpper

                Else
                    sTxtWynikowy = sTxtWynikowy + cTxtChar(i).ToString.ToLower

                End If

            End If

        Next

        Return sTxtWynikowy

    End Function
    ''' <summary>
    ''' Turns each listed punctuation character into a space; the callers then collapse the
    ''' resulting runs of spaces.
    ''' </summary>
    Private Function UsunRozneZnaki(ByVal sTxt As String) As String

        Dim sTxtWyjsciowy As String

        sTxtWyjsciowy = sTxt.Replace("-", " ").Replace("(", " ").Replace(")", " ").Replace(";", " ").Replace("%", " ")
        sTxtWyjsciowy = sTxtWyjsciowy.Replace("+", " ").Replace("[", " ").Replace("]", " ").Replace("=", " ").Replace("$", " ")
        sTxtWyjsciowy = sTxtWyjsciowy.Replace("~", " ").Replace("`", " ").Replace("@", " ").Replace("#", " ").Replace("^", " ")
        sTxtWyjsciowy = sTxtWyjsciowy.Replace(",", " ")

        UsunRozneZnaki = sTxtWyjsciowy

    End Function
    ''' <summary>
    ''' Keeps only the last dot: the text before it has its dots turned into spaces and sExtension
    ''' replaces what followed, so "a.b.txt" with ".txt" gives "a b.txt". With no dot the text is
    ''' returned as is.
    ''' </summary>
    Private Function UsunKropki(ByVal sTxt As String, ByVal sExtension As String) As String

        Dim sTxtWyjsciowy As String
        Dim iPozycjaKropki As Integer

        sTxtWyjsciowy = sTxt
        iPozycjaKropki = sTxt.LastIndexOf(".")

        If iPozycjaKropki > -1 Then
            sTxt = sTxt.Substring(0, iPozycjaKropki)
            sTxt = sTxt.Replace(".", " ")
            sTxtWyjsciowy = sTxt & sExtension
        End If

        UsunKropki = sTxtWyjsciowy

    End Function
    ''' <summary>
    ''' Returns sTxt unchanged unless My.Settings.UsunPolskieZnaki is on; then each Polish letter
    ''' with a diacritic, in either case, becomes its plain Latin letter.
    ''' </summary>
    Private Function UsunPolskieZnaki(ByVal sTxt As String) As String

        Dim sTxtWyjsciowy As String

        sTxtWyjsciowy = sTxt

        If My.Settings.UsunPolskieZnaki Then

            sTxtWyjsciowy = sTxt.Replace("Ą"c, "A"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ć"c, "C"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ę"c, "E"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ł"c, "L"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ń"c, "N"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ó"c, "O"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ś"c, "S"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ż"c, "Z"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("Ź"c, "Z"c)

            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ą"c, "a"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ć"c, "c"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ę"c, "e"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ł"c, "l"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ń"c, "n"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ó"c, "o"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ś"c, "s"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ż"c, "z"c)
            sTxtWyjsciowy = sTxtWyjsciowy.Replace("ź"c, "z"c)
        End If

        UsunPolskieZnaki = sTxtWyjsciowy

    End Function

    ''' <summary>
    ''' Renames ticked files on disk from NazwaOld to NazwaNew, counts the moves that succeed and
    ''' reports the count.
    ''' </summary>
    Private Sub btnZapiszZmiany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZapiszZmiany.Click

        If Me.BindingContext(bsPliki).Count > 0 Then

            'Zamknięcie ewentualnej edycji
            dgvPliki.EndEdit()

            'Zmiana nazw plików zaznaczonych
            Dim iLicznikZmiany = 0
            Dim sPlikSource As String
            Dim sPlikDestin As String

            For Each myRow As DataRow In dtPliki.Rows

                If myRow.Item("Wybor") = 1 Then

                    sPlikSource = My.Settings.PathSource + "\" + myRow.Item("NazwaOld").ToString
                    sPlikDestin = My.Settings.PathSource + "\" + myRow.Item("NazwaNew").ToString

                    ' Skipped when the loaded file is gone or NazwaNew has four characters or
                    ' fewer, so ".jpg" fails while "a.jpg" passes; a move that throws shows its
                    ' message and is not counted.
                    If (System.IO.File.Exists(sPlikSource) And myRow.Item("NazwaNew").ToString.Length > 4) Then

                        Try

                            System.IO.File.Move(sPlikSource, sPlikDestin)
                            iLicznikZmiany += 1

                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try

                    End If

                    ' Every ticked row is unticked whether or not its file moved, and NazwaOld
                    ' keeps the loaded name, so rbnPrzywrocOrginal can still move the file back.
                    myRow.BeginEdit()
                    myRow.Item("Wybor") = 0
                    myRow.EndEdit()

                End If

            Next

            Dim frm As New frmKomunikat
            With frm
                .TopMost = True
                .StartPosition = FormStartPosition.Manual
                ' Placed 80 pixels right of and 150 below this form's top-left corner, and kept on
                ' top while shown modally.
                .Location = New Point(Me.Location.X + 80, Me.Location.Y + 150)
                .Komunikat = "Zmieniono: " & iLicznikZmiany.ToString & " plików."
                .Uruchom = ""
                .ShowDialog()
            End With

        End If

    End Sub

End Class
