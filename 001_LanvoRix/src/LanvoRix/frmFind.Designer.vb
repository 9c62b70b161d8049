Namespace LanvoRix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmFind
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
        Me.lbxFind = New System.Windows.Forms.ListBox
        Me.lblFind = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lbxFind
        '
        Me.lbxFind.FormattingEnabled = True
        Me.lbxFind.Location = New System.Drawing.Point(75, 68)
        Me.lbxFind.Name = "lbxFind"
        Me.lbxFind.Size = New System.Drawing.Size(266, 147)
        Me.lbxFind.TabIndex = 0
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(22, 33)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(37, 13)
        Me.lblFind.TabIndex = 1
        Me.lblFind.Text = "lblFind"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(176, 221)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 31)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(261, 221)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 31)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(75, 32)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(265, 20)
        Me.txtFind.TabIndex = 4
        '
        'frmFind
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(367, 266)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblFind)
        Me.Controls.Add(Me.lbxFind)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.Text = "frmFind"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbxFind As System.Windows.Forms.ListBox
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
End Class
End Namespace
