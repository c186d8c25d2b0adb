<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
    Me.lblUj = New System.Windows.Forms.Label
    Me.lblVerzio = New System.Windows.Forms.Label
    Me.btnOK = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblUj
    '
    Me.lblUj.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lblUj.Location = New System.Drawing.Point(12, 9)
    Me.lblUj.Name = "lblUj"
    Me.lblUj.Size = New System.Drawing.Size(310, 25)
    Me.lblUj.TabIndex = 0
    Me.lblUj.Text = "A programnak új verziója érhető el!"
    Me.lblUj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblVerzio
    '
    Me.lblVerzio.Location = New System.Drawing.Point(12, 40)
    Me.lblVerzio.Name = "lblVerzio"
    Me.lblVerzio.Size = New System.Drawing.Size(310, 20)
    Me.lblVerzio.TabIndex = 1
    Me.lblVerzio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Location = New System.Drawing.Point(127, 70)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(80, 25)
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "Rendben"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'Form2
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(334, 106)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.lblVerzio)
    Me.Controls.Add(Me.lblUj)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Form2"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Új verzió"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lblUj As System.Windows.Forms.Label
  Friend WithEvents lblVerzio As System.Windows.Forms.Label
  Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
