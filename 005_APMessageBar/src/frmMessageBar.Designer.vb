<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageBar
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblMessage As Label
    Friend WithEvents tmrMessageBar As Timer
    Friend WithEvents llblClose As LinkLabel
    Friend WithEvents prgMessageBar As ProgressBar
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessageBar))
        Label1 = New Label
        Label2 = New Label
        lblMessage = New Label
        tmrMessageBar = New Timer(components)
        llblClose = New LinkLabel
        prgMessageBar = New ProgressBar
        SuspendLayout()
        '
        'Label1
        '
        Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label1.Location = New System.Drawing.Point(0, 14)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(383, 2)
        Label1.TabIndex = 0
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("メイリオ", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label2.ForeColor = System.Drawing.SystemColors.WindowFrame
        Label2.Location = New System.Drawing.Point(0, 0)
        Label2.Margin = New System.Windows.Forms.Padding(0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(74, 15)
        Label2.TabIndex = 1
        Label2.Text = "Authoring Pro"
        '
        'lblMessage
        '
        lblMessage.AutoSize = True
        lblMessage.Font = New System.Drawing.Font("メイリオ", 9.0!)
        lblMessage.Location = New System.Drawing.Point(12, 17)
        lblMessage.Name = "lblMessage"
        lblMessage.Size = New System.Drawing.Size(71, 18)
        lblMessage.TabIndex = 2
        lblMessage.Text = "lblMessage"
        '
        'tmrMessageBar
        '
        tmrMessageBar.Interval = 250
        '
        'llblClose
        '
        llblClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        llblClose.AutoSize = True
        llblClose.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        llblClose.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        llblClose.Location = New System.Drawing.Point(362, -2)
        llblClose.Name = "llblClose"
        llblClose.Size = New System.Drawing.Size(18, 18)
        llblClose.TabIndex = 3
        llblClose.TabStop = True
        llblClose.Text = "×"
        '
        'prgMessageBar
        '
        prgMessageBar.Location = New System.Drawing.Point(16, 21)
        prgMessageBar.Name = "prgMessageBar"
        prgMessageBar.Size = New System.Drawing.Size(80, 10)
        prgMessageBar.TabIndex = 4
        '
        'frmMessageBar
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = System.Drawing.SystemColors.InactiveBorder
        ClientSize = New System.Drawing.Size(378, 34)
        ControlBox = False
        Controls.Add(Label1)
        Controls.Add(lblMessage)
        Controls.Add(prgMessageBar)
        Controls.Add(llblClose)
        Controls.Add(Label2)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "frmMessageBar"
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.Manual
        TopMost = True
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
