<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTitleList
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkUseTitleList = New System.Windows.Forms.CheckBox
        Me.txtTitleList = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'chkUseTitleList
        '
        Me.chkUseTitleList.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkUseTitleList.Name = "chkUseTitleList"
        Me.chkUseTitleList.Size = New System.Drawing.Size(200, 24)
        Me.chkUseTitleList.Text = "Use these titles"
        '
        'txtTitleList
        '
        Me.txtTitleList.AcceptsReturn = True
        Me.txtTitleList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTitleList.Multiline = True
        Me.txtTitleList.Name = "txtTitleList"
        Me.txtTitleList.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTitleList.WordWrap = False
        '
        'ucTitleList
        '
        Me.Controls.Add(Me.txtTitleList)
        Me.Controls.Add(Me.chkUseTitleList)
        Me.Name = "ucTitleList"
        Me.Size = New System.Drawing.Size(200, 300)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkUseTitleList As System.Windows.Forms.CheckBox
    Friend WithEvents txtTitleList As System.Windows.Forms.TextBox
End Class
