<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKomunikat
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
        Me.lblKomunikat = New System.Windows.Forms.Label()
        Me.btnZamknij = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblKomunikat
        '
        Me.lblKomunikat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKomunikat.Location = New System.Drawing.Point(12, 15)
        Me.lblKomunikat.Name = "lblKomunikat"
        Me.lblKomunikat.Size = New System.Drawing.Size(266, 40)
        Me.lblKomunikat.TabIndex = 0
        Me.lblKomunikat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnZamknij
        '
        Me.btnZamknij.Location = New System.Drawing.Point(105, 65)
        Me.btnZamknij.Name = "btnZamknij"
        Me.btnZamknij.Size = New System.Drawing.Size(80, 25)
        Me.btnZamknij.TabIndex = 1
        Me.btnZamknij.Text = "Zamknij"
        Me.btnZamknij.UseVisualStyleBackColor = True
        '
        'frmKomunikat
        '
        Me.AcceptButton = Me.btnZamknij
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(290, 102)
        Me.Controls.Add(Me.btnZamknij)
        Me.Controls.Add(Me.lblKomunikat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKomunikat"
        Me.ShowInTaskbar = False
        Me.Text = "Komunikat"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblKomunikat As System.Windows.Forms.Label
    Friend WithEvents btnZamknij As System.Windows.Forms.Button

End Class
