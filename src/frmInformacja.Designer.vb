<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInformacja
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
        Me.lblNazwa = New System.Windows.Forms.Label()
        Me.lblWersja = New System.Windows.Forms.Label()
        Me.btnZamknij = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblNazwa
        '
        Me.lblNazwa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazwa.Location = New System.Drawing.Point(12, 15)
        Me.lblNazwa.Name = "lblNazwa"
        Me.lblNazwa.Size = New System.Drawing.Size(266, 25)
        Me.lblNazwa.TabIndex = 0
        Me.lblNazwa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWersja
        '
        Me.lblWersja.Location = New System.Drawing.Point(12, 45)
        Me.lblWersja.Name = "lblWersja"
        Me.lblWersja.Size = New System.Drawing.Size(266, 20)
        Me.lblWersja.TabIndex = 1
        Me.lblWersja.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnZamknij
        '
        Me.btnZamknij.Location = New System.Drawing.Point(105, 75)
        Me.btnZamknij.Name = "btnZamknij"
        Me.btnZamknij.Size = New System.Drawing.Size(80, 25)
        Me.btnZamknij.TabIndex = 2
        Me.btnZamknij.Text = "Zamknij"
        Me.btnZamknij.UseVisualStyleBackColor = True
        '
        'frmInformacja
        '
        Me.AcceptButton = Me.btnZamknij
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(290, 112)
        Me.Controls.Add(Me.btnZamknij)
        Me.Controls.Add(Me.lblWersja)
        Me.Controls.Add(Me.lblNazwa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInformacja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "O programie"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNazwa As System.Windows.Forms.Label
    Friend WithEvents lblWersja As System.Windows.Forms.Label
    Friend WithEvents btnZamknij As System.Windows.Forms.Button

End Class
