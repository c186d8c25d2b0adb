<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
    Me.lblNev = New System.Windows.Forms.Label
    Me.lblCopyright = New System.Windows.Forms.Label
    Me.btnOK = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblNev
    '
    Me.lblNev.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lblNev.Location = New System.Drawing.Point(12, 9)
    Me.lblNev.Name = "lblNev"
    Me.lblNev.Size = New System.Drawing.Size(270, 30)
    Me.lblNev.TabIndex = 0
    Me.lblNev.Text = "VB.net Kód könyvtár"
    Me.lblNev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblCopyright
    '
    Me.lblCopyright.Location = New System.Drawing.Point(12, 45)
    Me.lblCopyright.Name = "lblCopyright"
    Me.lblCopyright.Size = New System.Drawing.Size(270, 20)
    Me.lblCopyright.TabIndex = 1
    Me.lblCopyright.Text = "RenbeVan © 2010"
    Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Location = New System.Drawing.Point(107, 75)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(80, 25)
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "Bezárás"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'About
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(294, 112)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.lblCopyright)
    Me.Controls.Add(Me.lblNev)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "About"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Névjegy"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lblNev As System.Windows.Forms.Label
  Friend WithEvents lblCopyright As System.Windows.Forms.Label
  Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
