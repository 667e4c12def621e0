<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EasyRegEULA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EasyRegEULA))
        Me.EULA = New System.Windows.Forms.RichTextBox()
        Me.Agree = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'EULA
        '
        Me.EULA.BackColor = System.Drawing.Color.White
        Me.EULA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EULA.Location = New System.Drawing.Point(12, 12)
        Me.EULA.Name = "EULA"
        Me.EULA.ReadOnly = True
        Me.EULA.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.EULA.Size = New System.Drawing.Size(560, 308)
        Me.EULA.TabIndex = 0
        Me.EULA.Text = ""
        '
        'Agree
        '
        Me.Agree.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Agree.Location = New System.Drawing.Point(497, 326)
        Me.Agree.Name = "Agree"
        Me.Agree.Size = New System.Drawing.Size(75, 23)
        Me.Agree.TabIndex = 1
        Me.Agree.Text = "Agree"
        Me.Agree.UseVisualStyleBackColor = True
        '
        'EasyRegEULA
        '
        Me.AcceptButton = Me.Agree
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.Agree)
        Me.Controls.Add(Me.EULA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EasyRegEULA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasyReg License Agreement"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EULA As System.Windows.Forms.RichTextBox
    Friend WithEvents Agree As System.Windows.Forms.Button
End Class
