<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.btnZapiszZmiany = New System.Windows.Forms.Button()
        Me.cbxUsunPolskieZnaki = New System.Windows.Forms.CheckBox()
        Me.rbnOddzielaniePodkresleniem = New System.Windows.Forms.RadioButton()
        Me.rbnKonwencjaPascalowska = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.nudSzablonOdNumeru = New System.Windows.Forms.NumericUpDown()
        Me.tbxSzablonNazwa = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbnKonwencjaWgSzablonu = New System.Windows.Forms.RadioButton()
        Me.rbnPrzywrocOrginal = New System.Windows.Forms.RadioButton()
        Me.rbnBezZmian = New System.Windows.Forms.RadioButton()
        Me.tbxPathSource = New System.Windows.Forms.TextBox()
        Me.btnZmienKatalog = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.llbONas = New System.Windows.Forms.LinkLabel()
        Me.dgvPliki = New System.Windows.Forms.DataGridView()
        Me.NazwaNewdgvPliki = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WybordgvPliki = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Exp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiZaznaczWszystkiecmsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOdznaczWszystcmsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOdwroccmsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiOtworzcmsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEdytujNazwecmsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialogSource = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxExpSource = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudSzablonOdNumeru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPliki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnZapiszZmiany
        '
        Me.btnZapiszZmiany.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZapiszZmiany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZapiszZmiany.Location = New System.Drawing.Point(481, 333)
        Me.btnZapiszZmiany.Name = "btnZapiszZmiany"
        Me.btnZapiszZmiany.Size = New System.Drawing.Size(149, 40)
        Me.btnZapiszZmiany.TabIndex = 6
        Me.btnZapiszZmiany.Text = "Zapisz zmiany"
        Me.btnZapiszZmiany.UseVisualStyleBackColor = True
        '
        'cbxUsunPolskieZnaki
        '
        Me.cbxUsunPolskieZnaki.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxUsunPolskieZnaki.AutoSize = True
        Me.cbxUsunPolskieZnaki.BackColor = System.Drawing.Color.Transparent
        Me.cbxUsunPolskieZnaki.Location = New System.Drawing.Point(481, 270)
        Me.cbxUsunPolskieZnaki.Name = "cbxUsunPolskieZnaki"
        Me.cbxUsunPolskieZnaki.Size = New System.Drawing.Size(115, 17)
        Me.cbxUsunPolskieZnaki.TabIndex = 5
        Me.cbxUsunPolskieZnaki.Text = "Usuń polskie znaki"
        Me.cbxUsunPolskieZnaki.UseVisualStyleBackColor = False
        '
        'rbnOddzielaniePodkresleniem
        '
        Me.rbnOddzielaniePodkresleniem.AutoSize = True
        Me.rbnOddzielaniePodkresleniem.Location = New System.Drawing.Point(20, 42)
        Me.rbnOddzielaniePodkresleniem.Name = "rbnOddzielaniePodkresleniem"
        Me.rbnOddzielaniePodkresleniem.Size = New System.Drawing.Size(149, 17)
        Me.rbnOddzielaniePodkresleniem.TabIndex = 1
        Me.rbnOddzielaniePodkresleniem.Text = "oddzielanie podkreśleniem"
        Me.ToolTip1.SetToolTip(Me.rbnOddzielaniePodkresleniem, "np: Ala_ma_kota")
        Me.rbnOddzielaniePodkresleniem.UseVisualStyleBackColor = True
        '
        'rbnKonwencjaPascalowska
        '
        Me.rbnKonwencjaPascalowska.AutoSize = True
        Me.rbnKonwencjaPascalowska.Location = New System.Drawing.Point(20, 65)
        Me.rbnKonwencjaPascalowska.Name = "rbnKonwencjaPascalowska"
        Me.rbnKonwencjaPascalowska.Size = New System.Drawing.Size(142, 17)
        Me.rbnKonwencjaPascalowska.TabIndex = 2
        Me.rbnKonwencjaPascalowska.Text = "konwencja pascalowska"
        Me.ToolTip1.SetToolTip(Me.rbnKonwencjaPascalowska, "np: AlaMaKota")
        Me.rbnKonwencjaPascalowska.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.nudSzablonOdNumeru)
        Me.GroupBox1.Controls.Add(Me.tbxSzablonNazwa)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.rbnKonwencjaWgSzablonu)
        Me.GroupBox1.Controls.Add(Me.rbnPrzywrocOrginal)
        Me.GroupBox1.Controls.Add(Me.rbnBezZmian)
        Me.GroupBox1.Controls.Add(Me.rbnOddzielaniePodkresleniem)
        Me.GroupBox1.Controls.Add(Me.rbnKonwencjaPascalowska)
        Me.GroupBox1.Location = New System.Drawing.Point(461, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 192)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Typ notacji:"
        '
        'nudSzablonOdNumeru
        '
        Me.nudSzablonOdNumeru.Enabled = False
        Me.nudSzablonOdNumeru.Location = New System.Drawing.Point(99, 140)
        Me.nudSzablonOdNumeru.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudSzablonOdNumeru.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSzablonOdNumeru.Name = "nudSzablonOdNumeru"
        Me.nudSzablonOdNumeru.Size = New System.Drawing.Size(70, 20)
        Me.nudSzablonOdNumeru.TabIndex = 5
        Me.nudSzablonOdNumeru.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudSzablonOdNumeru.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tbxSzablonNazwa
        '
        Me.tbxSzablonNazwa.Enabled = False
        Me.tbxSzablonNazwa.Location = New System.Drawing.Point(80, 114)
        Me.tbxSzablonNazwa.MaxLength = 200
        Me.tbxSzablonNazwa.Name = "tbxSzablonNazwa"
        Me.tbxSzablonNazwa.Size = New System.Drawing.Size(89, 20)
        Me.tbxSzablonNazwa.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Od numeru"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Nazwa"
        '
        'rbnKonwencjaWgSzablonu
        '
        Me.rbnKonwencjaWgSzablonu.AutoSize = True
        Me.rbnKonwencjaWgSzablonu.Location = New System.Drawing.Point(20, 88)
        Me.rbnKonwencjaWgSzablonu.Name = "rbnKonwencjaWgSzablonu"
        Me.rbnKonwencjaWgSzablonu.Size = New System.Drawing.Size(109, 17)
        Me.rbnKonwencjaWgSzablonu.TabIndex = 3
        Me.rbnKonwencjaWgSzablonu.Text = "według szablonu:"
        Me.ToolTip1.SetToolTip(Me.rbnKonwencjaWgSzablonu, "np: Wakacje_2012_0001")
        Me.rbnKonwencjaWgSzablonu.UseVisualStyleBackColor = True
        '
        'rbnPrzywrocOrginal
        '
        Me.rbnPrzywrocOrginal.AutoSize = True
        Me.rbnPrzywrocOrginal.Location = New System.Drawing.Point(20, 166)
        Me.rbnPrzywrocOrginal.Name = "rbnPrzywrocOrginal"
        Me.rbnPrzywrocOrginal.Size = New System.Drawing.Size(108, 17)
        Me.rbnPrzywrocOrginal.TabIndex = 6
        Me.rbnPrzywrocOrginal.Text = "przywróć oryginał"
        Me.ToolTip1.SetToolTip(Me.rbnPrzywrocOrginal, "Przywraca oryginalne nazwy zaznaczonych plików")
        Me.rbnPrzywrocOrginal.UseVisualStyleBackColor = True
        '
        'rbnBezZmian
        '
        Me.rbnBezZmian.AutoSize = True
        Me.rbnBezZmian.Checked = True
        Me.rbnBezZmian.Location = New System.Drawing.Point(20, 19)
        Me.rbnBezZmian.Name = "rbnBezZmian"
        Me.rbnBezZmian.Size = New System.Drawing.Size(72, 17)
        Me.rbnBezZmian.TabIndex = 0
        Me.rbnBezZmian.TabStop = True
        Me.rbnBezZmian.Text = "bez zmian"
        Me.rbnBezZmian.UseVisualStyleBackColor = True
        '
        'tbxPathSource
        '
        Me.tbxPathSource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxPathSource.BackColor = System.Drawing.Color.MintCream
        Me.tbxPathSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tbxPathSource.ForeColor = System.Drawing.Color.Black
        Me.tbxPathSource.Location = New System.Drawing.Point(12, 10)
        Me.tbxPathSource.Name = "tbxPathSource"
        Me.tbxPathSource.ReadOnly = True
        Me.tbxPathSource.Size = New System.Drawing.Size(502, 21)
        Me.tbxPathSource.TabIndex = 1
        '
        'btnZmienKatalog
        '
        Me.btnZmienKatalog.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZmienKatalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZmienKatalog.Location = New System.Drawing.Point(520, 10)
        Me.btnZmienKatalog.Name = "btnZmienKatalog"
        Me.btnZmienKatalog.Size = New System.Drawing.Size(110, 24)
        Me.btnZmienKatalog.TabIndex = 2
        Me.btnZmienKatalog.Text = "Zmień katalog"
        Me.btnZmienKatalog.UseVisualStyleBackColor = True
        '
        'llbONas
        '
        Me.llbONas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llbONas.AutoSize = True
        Me.llbONas.BackColor = System.Drawing.Color.Transparent
        Me.llbONas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.llbONas.Location = New System.Drawing.Point(587, 302)
        Me.llbONas.Name = "llbONas"
        Me.llbONas.Size = New System.Drawing.Size(43, 16)
        Me.llbONas.TabIndex = 14
        Me.llbONas.TabStop = True
        Me.llbONas.Text = "O nas"
        '
        'dgvPliki
        '
        Me.dgvPliki.AllowUserToAddRows = False
        Me.dgvPliki.AllowUserToDeleteRows = False
        Me.dgvPliki.AllowUserToResizeColumns = False
        Me.dgvPliki.AllowUserToResizeRows = False
        Me.dgvPliki.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPliki.BackgroundColor = System.Drawing.Color.White
        Me.dgvPliki.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPliki.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPliki.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPliki.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NazwaNewdgvPliki, Me.WybordgvPliki, Me.Exp})
        Me.dgvPliki.ContextMenuStrip = Me.cmsMenu
        Me.dgvPliki.GridColor = System.Drawing.Color.White
        Me.dgvPliki.Location = New System.Drawing.Point(12, 38)
        Me.dgvPliki.MultiSelect = False
        Me.dgvPliki.Name = "dgvPliki"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPliki.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPliki.RowHeadersVisible = False
        Me.dgvPliki.RowHeadersWidth = 21
        Me.dgvPliki.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPliki.Size = New System.Drawing.Size(443, 335)
        Me.dgvPliki.TabIndex = 15
        '
        'NazwaNewdgvPliki
        '
        Me.NazwaNewdgvPliki.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NazwaNewdgvPliki.DataPropertyName = "NazwaNew"
        Me.NazwaNewdgvPliki.HeaderText = "Pliki"
        Me.NazwaNewdgvPliki.Name = "NazwaNewdgvPliki"
        '
        'WybordgvPliki
        '
        Me.WybordgvPliki.DataPropertyName = "Wybor"
        Me.WybordgvPliki.FalseValue = "0"
        Me.WybordgvPliki.HeaderText = "W"
        Me.WybordgvPliki.Name = "WybordgvPliki"
        Me.WybordgvPliki.TrueValue = "1"
        Me.WybordgvPliki.Width = 30
        '
        'Exp
        '
        Me.Exp.DataPropertyName = "ExpOld"
        Me.Exp.HeaderText = "Roz."
        Me.Exp.Name = "Exp"
        Me.Exp.ReadOnly = True
        Me.Exp.Width = 40
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiZaznaczWszystkiecmsMenu, Me.tsmiOdznaczWszystcmsMenu, Me.tsmiOdwroccmsMenu, Me.ToolStripMenuItem1, Me.tsmiOtworzcmsMenu, Me.tsmiEdytujNazwecmsMenu})
        Me.cmsMenu.Name = "cmsZaznacz"
        Me.cmsMenu.Size = New System.Drawing.Size(176, 120)
        '
        'tsmiZaznaczWszystkiecmsMenu
        '
        Me.tsmiZaznaczWszystkiecmsMenu.Name = "tsmiZaznaczWszystkiecmsMenu"
        Me.tsmiZaznaczWszystkiecmsMenu.Size = New System.Drawing.Size(175, 22)
        Me.tsmiZaznaczWszystkiecmsMenu.Text = "Zaznacz wszystkie"
        '
        'tsmiOdznaczWszystcmsMenu
        '
        Me.tsmiOdznaczWszystcmsMenu.Name = "tsmiOdznaczWszystcmsMenu"
        Me.tsmiOdznaczWszystcmsMenu.Size = New System.Drawing.Size(175, 22)
        Me.tsmiOdznaczWszystcmsMenu.Text = "Odznacz wszystkie"
        '
        'tsmiOdwroccmsMenu
        '
        Me.tsmiOdwroccmsMenu.Name = "tsmiOdwroccmsMenu"
        Me.tsmiOdwroccmsMenu.Size = New System.Drawing.Size(175, 22)
        Me.tsmiOdwroccmsMenu.Text = "Odwróć"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(172, 6)
        '
        'tsmiOtworzcmsMenu
        '
        Me.tsmiOtworzcmsMenu.Name = "tsmiOtworzcmsMenu"
        Me.tsmiOtworzcmsMenu.Size = New System.Drawing.Size(175, 22)
        Me.tsmiOtworzcmsMenu.Text = "Otwórz"
        '
        'tsmiEdytujNazwecmsMenu
        '
        Me.tsmiEdytujNazwecmsMenu.Name = "tsmiEdytujNazwecmsMenu"
        Me.tsmiEdytujNazwecmsMenu.Size = New System.Drawing.Size(175, 22)
        Me.tsmiEdytujNazwecmsMenu.Text = "Edytuj nazwę pliku"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(461, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Pokaż pliki"
        '
        'cbxExpSource
        '
        Me.cbxExpSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxExpSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxExpSource.FormattingEnabled = True
        Me.cbxExpSource.Location = New System.Drawing.Point(520, 45)
        Me.cbxExpSource.MaxDropDownItems = 10
        Me.cbxExpSource.Name = "cbxExpSource"
        Me.cbxExpSource.Size = New System.Drawing.Size(110, 21)
        Me.cbxExpSource.TabIndex = 3
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(648, 385)
        Me.Controls.Add(Me.cbxExpSource)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvPliki)
        Me.Controls.Add(Me.btnZmienKatalog)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbxPathSource)
        Me.Controls.Add(Me.cbxUsunPolskieZnaki)
        Me.Controls.Add(Me.btnZapiszZmiany)
        Me.Controls.Add(Me.llbONas)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(650, 410)
        Me.Name = "frmStart"
        Me.Text = "Zmiana nazw plików [Velrirel.com]"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudSzablonOdNumeru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPliki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnZapiszZmiany As System.Windows.Forms.Button
    Friend WithEvents cbxUsunPolskieZnaki As System.Windows.Forms.CheckBox
    Friend WithEvents rbnOddzielaniePodkresleniem As System.Windows.Forms.RadioButton
    Friend WithEvents rbnKonwencjaPascalowska As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnBezZmian As System.Windows.Forms.RadioButton
    Friend WithEvents tbxPathSource As System.Windows.Forms.TextBox
    Friend WithEvents btnZmienKatalog As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents llbONas As System.Windows.Forms.LinkLabel
    Friend WithEvents dgvPliki As System.Windows.Forms.DataGridView
    Friend WithEvents FolderBrowserDialogSource As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxExpSource As System.Windows.Forms.ComboBox
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiZaznaczWszystkiecmsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOdznaczWszystcmsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOdwroccmsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbnPrzywrocOrginal As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiOtworzcmsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NazwaNewdgvPliki As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WybordgvPliki As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Exp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmiEdytujNazwecmsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbxSzablonNazwa As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbnKonwencjaWgSzablonu As System.Windows.Forms.RadioButton
    Friend WithEvents nudSzablonOdNumeru As System.Windows.Forms.NumericUpDown

End Class
