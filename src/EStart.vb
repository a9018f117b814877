'E START アプリのインストール案内の代役（stand-in）です。
'インストールも、起動も、書き込みもしません。ボタンで閉じるだけです。
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button1 carries DialogResult.OK and is the AcceptButton, so pressing Enter also clicks it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "E START アプリ（代役）"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(96, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "閉じる"
        '
        'EStart
        '
        Me.AcceptButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(264, 96)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "EStart"
        Me.Text = "E START"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
