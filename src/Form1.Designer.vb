<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Dim cIndex As Integer
    Dim cShaffle As Integer = 1
    Dim cSinc As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is still disposed if disposing the components
        ' throws.
        Try
            ' components is never assigned in InitializeComponent, so this check is what keeps it
            ' from failing on Nothing. When disposing is False, the managed components are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.スタートToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.回混ぜるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.回混ぜるToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.回混ぜるToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(32, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 81)
        Me.Button1.TabIndex = 0
        Me.Button1.Tag = "Red"
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.Location = New System.Drawing.Point(151, 35)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 81)
        Me.Button2.TabIndex = 1
        Me.Button2.Tag = "Red"
        Me.Button2.Text = "2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Red
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button3.Location = New System.Drawing.Point(270, 35)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(113, 81)
        Me.Button3.TabIndex = 2
        Me.Button3.Tag = "Red"
        Me.Button3.Text = "3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Red
        Me.Button4.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button4.Location = New System.Drawing.Point(389, 35)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(113, 81)
        Me.Button4.TabIndex = 3
        Me.Button4.Tag = "Red"
        Me.Button4.Text = "4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Red
        Me.Button5.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button5.Location = New System.Drawing.Point(508, 35)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(113, 81)
        Me.Button5.TabIndex = 4
        Me.Button5.Tag = "Red"
        Me.Button5.Text = "5"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Blue
        Me.Button6.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button6.Location = New System.Drawing.Point(32, 122)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(113, 81)
        Me.Button6.TabIndex = 5
        Me.Button6.Tag = "Blue"
        Me.Button6.Text = "6"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Lime
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button7.Location = New System.Drawing.Point(151, 122)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(113, 81)
        Me.Button7.TabIndex = 6
        Me.Button7.Tag = "Lime"
        Me.Button7.Text = "7"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Lime
        Me.Button8.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button8.Location = New System.Drawing.Point(270, 122)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(113, 81)
        Me.Button8.TabIndex = 7
        Me.Button8.Tag = "Lime"
        Me.Button8.Text = "8"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Lime
        Me.Button9.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button9.Location = New System.Drawing.Point(389, 122)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(113, 81)
        Me.Button9.TabIndex = 8
        Me.Button9.Tag = "Lime"
        Me.Button9.Text = "9"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Red
        Me.Button10.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button10.Location = New System.Drawing.Point(508, 122)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(113, 81)
        Me.Button10.TabIndex = 9
        Me.Button10.Tag = "Red"
        Me.Button10.Text = "10"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Blue
        Me.Button11.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button11.Location = New System.Drawing.Point(32, 209)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(113, 81)
        Me.Button11.TabIndex = 10
        Me.Button11.Tag = "Blue"
        Me.Button11.Text = "11"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Lime
        Me.Button12.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button12.Location = New System.Drawing.Point(151, 209)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(113, 81)
        Me.Button12.TabIndex = 11
        Me.Button12.Tag = "Lime"
        Me.Button12.Text = "12"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Lime
        Me.Button13.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button13.Location = New System.Drawing.Point(389, 209)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(113, 81)
        Me.Button13.TabIndex = 12
        Me.Button13.Tag = "Lime"
        Me.Button13.Text = "13"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Red
        Me.Button14.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button14.Location = New System.Drawing.Point(508, 209)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(113, 81)
        Me.Button14.TabIndex = 13
        Me.Button14.Tag = "Red"
        Me.Button14.Text = "14"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Blue
        Me.Button15.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button15.Location = New System.Drawing.Point(32, 296)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(113, 81)
        Me.Button15.TabIndex = 14
        Me.Button15.Tag = "Blue"
        Me.Button15.Text = "15"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Lime
        Me.Button16.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button16.Location = New System.Drawing.Point(151, 296)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(113, 81)
        Me.Button16.TabIndex = 15
        Me.Button16.Tag = "Lime"
        Me.Button16.Text = "16"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Lime
        Me.Button17.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button17.Location = New System.Drawing.Point(270, 296)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(113, 81)
        Me.Button17.TabIndex = 16
        Me.Button17.Tag = "Lime"
        Me.Button17.Text = "17"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Lime
        Me.Button18.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button18.Location = New System.Drawing.Point(389, 296)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(113, 81)
        Me.Button18.TabIndex = 17
        Me.Button18.Tag = "Lime"
        Me.Button18.Text = "18"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Red
        Me.Button19.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button19.Location = New System.Drawing.Point(508, 296)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(113, 81)
        Me.Button19.TabIndex = 18
        Me.Button19.Tag = "Red"
        Me.Button19.Text = "19"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Blue
        Me.Button20.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button20.Location = New System.Drawing.Point(32, 383)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(113, 81)
        Me.Button20.TabIndex = 19
        Me.Button20.Tag = "Blue"
        Me.Button20.Text = "20"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Blue
        Me.Button21.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button21.Location = New System.Drawing.Point(151, 383)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(113, 81)
        Me.Button21.TabIndex = 20
        Me.Button21.Tag = "Blue"
        Me.Button21.Text = "21"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Blue
        Me.Button22.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button22.Location = New System.Drawing.Point(270, 383)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(113, 81)
        Me.Button22.TabIndex = 21
        Me.Button22.Tag = "Blue"
        Me.Button22.Text = "22"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Blue
        Me.Button23.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button23.Location = New System.Drawing.Point(389, 383)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(113, 81)
        Me.Button23.TabIndex = 22
        Me.Button23.Tag = "Blue"
        Me.Button23.Text = "23"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Blue
        Me.Button24.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Bold)
        Me.Button24.Location = New System.Drawing.Point(508, 383)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(113, 81)
        Me.Button24.TabIndex = 23
        Me.Button24.Tag = "Blue"
        Me.Button24.Text = "24"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 476)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(693, 23)
        Me.StatusStrip1.TabIndex = 24
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(57, 18)
        Me.ToolStripStatusLabel1.Text = "Conprite"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.スタートToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(693, 26)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'スタートToolStripMenuItem
        '
        Me.スタートToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.回混ぜるToolStripMenuItem, Me.回混ぜるToolStripMenuItem1, Me.回混ぜるToolStripMenuItem2})
        Me.スタートToolStripMenuItem.Name = "スタートToolStripMenuItem"
        Me.スタートToolStripMenuItem.Size = New System.Drawing.Size(68, 22)
        Me.スタートToolStripMenuItem.Text = "スタート"
        '
        '回混ぜるToolStripMenuItem
        '
        Me.回混ぜるToolStripMenuItem.Name = "回混ぜるToolStripMenuItem"
        Me.回混ぜるToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.回混ぜるToolStripMenuItem.Text = "１００回混ぜる。"
        '
        '回混ぜるToolStripMenuItem1
        '
        Me.回混ぜるToolStripMenuItem1.Name = "回混ぜるToolStripMenuItem1"
        Me.回混ぜるToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.回混ぜるToolStripMenuItem1.Text = "２００回混ぜる。"
        '
        '回混ぜるToolStripMenuItem2
        '
        Me.回混ぜるToolStripMenuItem2.Name = "回混ぜるToolStripMenuItem2"
        Me.回混ぜるToolStripMenuItem2.Size = New System.Drawing.Size(172, 22)
        Me.回混ぜるToolStripMenuItem2.Text = "３００回混ぜる。"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 499)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "３×８（スリーエイト）"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' The 24 tiles sit in a 5×5 grid, stepping 119 px across and 87 px down. The middle cell of
    ''' the third row is left empty. Each Tag holds the name of that tile's BackColor, and each Text
    ''' holds its number.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents スタートToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 回混ぜるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 回混ぜるToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 回混ぜるToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

End Class
