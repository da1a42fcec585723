<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class history
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lsthistory = New System.Windows.Forms.ListBox()
        Me.btndeleteall = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lsthistory
        '
        Me.Lsthistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lsthistory.FormattingEnabled = True
        Me.Lsthistory.Location = New System.Drawing.Point(12, 12)
        Me.Lsthistory.Name = "Lsthistory"
        Me.Lsthistory.Size = New System.Drawing.Size(460, 303)
        Me.Lsthistory.TabIndex = 0
        '
        'btndeleteall
        '
        Me.btndeleteall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btndeleteall.Location = New System.Drawing.Point(372, 326)
        Me.btndeleteall.Name = "btndeleteall"
        Me.btndeleteall.Size = New System.Drawing.Size(100, 23)
        Me.btndeleteall.TabIndex = 1
        Me.btndeleteall.Text = "Delete All"
        Me.btndeleteall.UseVisualStyleBackColor = True
        '
        'history
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 361)
        Me.Controls.Add(Me.btndeleteall)
        Me.Controls.Add(Me.Lsthistory)
        Me.Name = "history"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Red Apple History"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lsthistory As System.Windows.Forms.ListBox
    Friend WithEvents btndeleteall As System.Windows.Forms.Button
End Class
