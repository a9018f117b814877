Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the EStart dialog and returns "Install" unless the first field of ESTART.ini is
    ''' exactly "E START アプリ", in which case it returns "Not".
    ''' </summary>
    Private Function ESTARTF() As String
        '内部関数////////////////////////////
        Dim btn As EStart       'Eスタート用処理
        Dim readstr As String   '読み込む文字列用
        ' cn is local, so each call gets a fresh number from FreeFile. Both the normal path and
        ' the ERR1 path call FileClose on it before the function is left.
        Dim cn As Integer       'ファイルナンバー
        ' FreeFile must be called before FileOpen so the number passed to it is not already in
        ' use.
        cn = FreeFile()         'まだ使ってないファイルナンバーの取得

        ' From here any runtime error jumps to ERR1 instead of being thrown to the caller.
        On Error GoTo ERR1      'ファイルが無ければERR1へジャンプ

        ' The bare file name is resolved against the process's current directory, which need not
        ' be the folder the program was started from.
        FileOpen(cn, "ESTART.ini", OpenMode.Input)   'ESTART FILEのオープン
        ' Input reads only up to the first comma or line end, so only that first field is
        ' compared.
        Input(cn, readstr)     'テキストの読み込み
        ' A readstr left unset compares as an empty string, so it also leads to the dialog.
        If readstr <> "E START アプリ" Then
            ' The dialog is only created when the first field differs from the marker text, so a
            ' matching file skips the dialog entirely.
            btn = New EStart
            ' ShowDialog blocks until the EStart form closes, so the return value is set only
            ' afterwards.
            btn.ShowDialog()
            ' Assigning to the function name sets the return value without leaving the function,
            ' so execution still reaches FileClose below.
            ESTARTF = "Install"
        Else
            ESTARTF = "Not"
        End If

        ' Only the normal path reaches this close; a failed statement leads through ERR1 and
        ' closes cn there.
        FileClose(cn)           'ファイルのクローズ
        ' Exit Function keeps the normal path from running on into ERR1 and closing cn a second
        ' time.
        Exit Function           '通常終了

' This label is reached only through the On Error GoTo set above, never by falling through.
ERR1:
        FileClose(cn)           'エラーファイルのクローズ
        ' Resume Next continues at the statement after the one that failed rather than leaving the
        ' function, so a failed open or read still falls through to the statements after it.
        Resume Next
    End Function

    ''' <summary>
    ''' Each of the 24 tile handlers has this same Select shape and lists only its own neighbours.
    ''' Every pair listed in one handler is also listed in the other tile's handler, so a swap can
    ''' be started from either tile. Button1 lists 2 and 6.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' cIndex holds the number of the selected tile, with 99 meaning none. Clicking the
        ' selected tile again cancels, clicking a listed neighbour passes both tiles to CheckC,
        ' and any other tile is ignored so the selection stays.
        Select Case cIndex
            Case 1
                ' Setting cIndex back to 99 cancels the selection, so the next click starts a new
                ' one.
                cIndex = 99
                ' Black is also the colour CheckC gives the first tile after a swap, so cancelling
                ' and swapping both leave the tile looking the same.
                Button1.ForeColor = Color.Black
            Case 2
                ' Reset before CheckC, so the selection is already cleared whatever CheckC does.
                cIndex = 99
                ' The previously selected tile goes first and the clicked tile second, the same
                ' order in every handler.
                CheckC(Button2, Button1)
            ' Button6 is the other neighbour, handled exactly like Button2 with Button6 passed
            ' first.
            Case 6
                cIndex = 99
                CheckC(Button6, Button1)
            ' Case 99 is the only way to start a selection; if a non-neighbour is selected, no
            ' case matches and nothing changes.
            Case 99
                cIndex = 1
                ' White text is the only mark of the selected tile; cancelling sets it back to
                ' Black.
                Button1.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button2 accepts 1, 3 and 7; Button1_Click, Button3_Click and Button7_Click each list 2 in
    ''' return.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Select Case cIndex
            Case 1
                cIndex = 99
                ' CheckC sets Button1 back to Black. Button2 was never marked white, so it needs
                ' no change of colour.
                CheckC(Button1, Button2)
            Case 2
                cIndex = 99
                Button2.ForeColor = Color.Black
            Case 3
                cIndex = 99
                CheckC(Button3, Button2)
            Case 7
                cIndex = 99
                CheckC(Button7, Button2)
            Case 99
                cIndex = 2
                Button2.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button3 accepts 2, 4 and 8, the same three-neighbour shape as Button2 and Button4.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Select Case cIndex
            Case 2
                cIndex = 99
                CheckC(Button2, Button3)
            Case 3
                cIndex = 99
                Button3.ForeColor = Color.Black
            Case 4
                cIndex = 99
                CheckC(Button4, Button3)
            Case 8
                cIndex = 99
                CheckC(Button8, Button3)
            Case 99
                cIndex = 3
                Button3.ForeColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' Button4 accepts 3, 5 and 9. The case for 5 pairs with Button5_Click, which lists 4.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Select Case cIndex
            Case 3
                cIndex = 99
                CheckC(Button3, Button4)
            Case 4
                cIndex = 99
                Button4.ForeColor = Color.Black
            Case 5
                cIndex = 99
                CheckC(Button5, Button4)
            Case 9
                cIndex = 99
                CheckC(Button9, Button4)
            Case 99
                cIndex = 4
                Button4.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Only 4 and 10 are accepted as neighbours here, not 6.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Select Case cIndex
            Case 4
                cIndex = 99
                CheckC(Button4, Button5)
            Case 5
                cIndex = 99
                Button5.ForeColor = Color.Black
            ' Button10 is the second of Button5's two neighbours; Button10_Click lists 5, so this
            ' pair works both ways.
            Case 10
                cIndex = 99
                CheckC(Button10, Button5)
            Case 99
                cIndex = 5
                Button5.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Only 1, 7 and 11 are accepted as neighbours here, not 5.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Select Case cIndex
            Case 1
                cIndex = 99
                CheckC(Button1, Button6)
            Case 6
                cIndex = 99
                Button6.ForeColor = Color.Black
            Case 7
                cIndex = 99
                CheckC(Button7, Button6)
            Case 11
                cIndex = 99
                CheckC(Button11, Button6)
            Case 99
                cIndex = 6
                Button6.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button7 lists four neighbours (2, 6, 8, 12). Only Button9, Button16 and Button18 also list
    ''' four; Button1, Button5, Button20 and Button24 list two.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Select Case cIndex
            Case 2
                cIndex = 99
                CheckC(Button2, Button7)
            Case 6
                cIndex = 99
                CheckC(Button6, Button7)
            Case 7
                cIndex = 99
                Button7.ForeColor = Color.Black
            Case 8
                cIndex = 99
                CheckC(Button8, Button7)
            Case 12
                cIndex = 99
                CheckC(Button12, Button7)
            Case 99
                cIndex = 7
                Button7.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button8 accepts 3, 7 and 9 but not 12 or 13.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Select Case cIndex
            Case 3
                cIndex = 99
                CheckC(Button3, Button8)
            Case 7
                cIndex = 99
                CheckC(Button7, Button8)
            Case 8
                cIndex = 99
                Button8.ForeColor = Color.Black
            Case 9
                cIndex = 99
                CheckC(Button9, Button8)
            Case 99
                cIndex = 8
                Button8.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button9 accepts 4, 8, 10 and 13. The case for 13 pairs with Button13_Click, which lists 9.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Select Case cIndex
            Case 4
                cIndex = 99
                CheckC(Button4, Button9)
            Case 8
                cIndex = 99
                CheckC(Button8, Button9)
            Case 9
                cIndex = 99
                Button9.ForeColor = Color.Black
            Case 10
                cIndex = 99
                CheckC(Button10, Button9)
            Case 13
                cIndex = 99
                CheckC(Button13, Button9)
            Case 99
                cIndex = 9
                Button9.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button10 accepts 5, 9 and 14; Button14_Click lists 10, so 10 and 14 form a pair.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Select Case cIndex
            Case 5
                cIndex = 99
                CheckC(Button5, Button10)
            Case 9
                cIndex = 99
                CheckC(Button9, Button10)
            Case 10
                cIndex = 99
                Button10.ForeColor = Color.Black
            Case 14
                cIndex = 99
                CheckC(Button14, Button10)
            Case 99
                cIndex = 10
                Button10.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button11 accepts 6, 12 and 15. Neither 10 nor 16 is listed, so clicking them while 11 is
    ''' selected leaves the selection as it is.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Select Case cIndex
            Case 6
                cIndex = 99
                CheckC(Button6, Button11)
            Case 11
                cIndex = 99
                Button11.ForeColor = Color.Black
            Case 12
                cIndex = 99
                CheckC(Button12, Button11)
            Case 15
                cIndex = 99
                CheckC(Button15, Button11)
            Case 99
                cIndex = 11
                Button11.ForeColor = Color.White
        End Select
    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        Select Case cIndex
            Case 7
                cIndex = 99
                CheckC(Button7, Button12)
            Case 11
                cIndex = 99
                CheckC(Button11, Button12)
            Case 12
                cIndex = 99
                Button12.ForeColor = Color.Black
            Case 16
                cIndex = 99
                CheckC(Button16, Button12)
            Case 99
                cIndex = 12
                Button12.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button13 accepts 9, 14 and 18; Button18_Click lists 13 in return.
    ''' </summary>
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        Select Case cIndex
            Case 9
                cIndex = 99
                CheckC(Button9, Button13)
            Case 13
                cIndex = 99
                Button13.ForeColor = Color.Black
            Case 14
                cIndex = 99
                CheckC(Button14, Button13)
            Case 18
                cIndex = 99
                CheckC(Button18, Button13)
            Case 99
                cIndex = 13
                Button13.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button14 accepts 10, 13 and 19; Button19_Click lists 14.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Select Case cIndex
            Case 10
                cIndex = 99
                CheckC(Button10, Button14)
            Case 13
                cIndex = 99
                CheckC(Button13, Button14)
            Case 14
                cIndex = 99
                Button14.ForeColor = Color.Black
            Case 19
                cIndex = 99
                CheckC(Button19, Button14)
            Case 99
                cIndex = 14
                Button14.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button15 accepts 11, 16 and 20; each of those handlers lists 15.
    ''' </summary>
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Select Case cIndex
            Case 11
                cIndex = 99
                CheckC(Button11, Button15)
            Case 15
                cIndex = 99
                Button15.ForeColor = Color.Black
            Case 16
                cIndex = 99
                CheckC(Button16, Button15)
            Case 20
                cIndex = 99
                CheckC(Button20, Button15)
            Case 99
                cIndex = 15
                Button15.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button16 accepts four neighbours: 12, 15, 17 and 21.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Select Case cIndex
            Case 12
                cIndex = 99
                CheckC(Button12, Button16)
            Case 15
                cIndex = 99
                CheckC(Button15, Button16)
            Case 16
                cIndex = 99
                Button16.ForeColor = Color.Black
            Case 17
                cIndex = 99
                CheckC(Button17, Button16)
            Case 21
                cIndex = 99
                CheckC(Button21, Button16)
            Case 99
                cIndex = 16
                Button16.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button17 accepts 16, 18 and 22.
    ''' </summary>
    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        Select Case cIndex
            Case 16
                cIndex = 99
                CheckC(Button16, Button17)
            Case 17
                cIndex = 99
                Button17.ForeColor = Color.Black
            Case 18
                cIndex = 99
                CheckC(Button18, Button17)
            Case 22
                cIndex = 99
                CheckC(Button22, Button17)
            Case 99
                cIndex = 17
                Button17.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button18 accepts four neighbours: 13, 17, 19 and 23.
    ''' </summary>
    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Select Case cIndex
            Case 13
                cIndex = 99
                CheckC(Button13, Button18)
            Case 17
                cIndex = 99
                CheckC(Button17, Button18)
            Case 18
                cIndex = 99
                Button18.ForeColor = Color.Black
            Case 19
                cIndex = 99
                CheckC(Button19, Button18)
            Case 23
                cIndex = 99
                CheckC(Button23, Button18)
            Case 99
                cIndex = 18
                Button18.ForeColor = Color.White
        End Select
    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        Select Case cIndex
            Case 14
                cIndex = 99
                CheckC(Button14, Button19)
            Case 18
                cIndex = 99
                CheckC(Button18, Button19)
            Case 19
                cIndex = 99
                Button19.ForeColor = Color.Black
            Case 24
                cIndex = 99
                CheckC(Button24, Button19)
            Case 99
                cIndex = 19
                Button19.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button20 accepts only 15 and 21.
    ''' </summary>
    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        Select Case cIndex
            Case 15
                cIndex = 99
                CheckC(Button15, Button20)
            Case 20
                cIndex = 99
                Button20.ForeColor = Color.Black
            Case 21
                cIndex = 99
                CheckC(Button21, Button20)
            Case 99
                cIndex = 20
                Button20.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button21 accepts 16, 20 and 22.
    ''' </summary>
    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        Select Case cIndex
            Case 16
                cIndex = 99
                CheckC(Button16, Button21)
            Case 20
                cIndex = 99
                CheckC(Button20, Button21)
            Case 21
                cIndex = 99
                Button21.ForeColor = Color.Black
            Case 22
                cIndex = 99
                CheckC(Button22, Button21)
            Case 99
                cIndex = 21
                Button21.ForeColor = Color.White
        End Select
    End Sub

    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        Select Case cIndex
            Case 17
                cIndex = 99
                CheckC(Button17, Button22)
            Case 21
                cIndex = 99
                CheckC(Button21, Button22)
            Case 22
                cIndex = 99
                Button22.ForeColor = Color.Black
            Case 23
                cIndex = 99
                CheckC(Button23, Button22)
            Case 99
                cIndex = 22
                Button22.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button23 accepts 18, 22 and 24.
    ''' </summary>
    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles Button23.Click
        Select Case cIndex
            Case 18
                cIndex = 99
                CheckC(Button18, Button23)
            Case 22
                cIndex = 99
                CheckC(Button22, Button23)
            Case 23
                cIndex = 99
                Button23.ForeColor = Color.Black
            Case 24
                cIndex = 99
                CheckC(Button24, Button23)
            Case 99
                cIndex = 23
                Button23.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Button24 accepts only 19 and 23, which both list 24 in return.
    ''' </summary>
    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs) Handles Button24.Click
        Select Case cIndex
            Case 19
                cIndex = 99
                CheckC(Button19, Button24)
            Case 23
                cIndex = 99
                CheckC(Button23, Button24)
            Case 24
                cIndex = 99
                Button24.ForeColor = Color.Black
            Case 99
                cIndex = 24
                Button24.ForeColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Load runs before the form is first shown, so the modal EStart dialog from ESTARTF appears
    ''' before the board. cIndex is set first, so it already means no selection whatever the dialog
    ''' does.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cIndex = 99             '選択なしで始める
        ESTARTF()               'Eスタートの案内
    End Sub

    ''' <summary>
    ''' Swaps the BackColor of the selected tile and the clicked tile and ends the selection mark.
    ''' The status shows "Conprite" when every tile's BackColor is the colour its Tag names.
    ''' </summary>
    Private Sub CheckC(sButton As Button, cButton As Button)
        Dim iro As Color        '入れ替え用の色
        ' The old colour is held in iro so that both BackColors can be exchanged; for example, Red
        ' and Blue become Blue and Red.
        iro = sButton.BackColor
        sButton.BackColor = cButton.BackColor
        cButton.BackColor = iro
        ' Only sButton can carry the white mark, because the clicked tile was never selected.
        ' Under Shaffle, this line also sets a random tile to Black.
        sButton.ForeColor = Color.Black

        ' The text starts as "Conprite" and is cleared by any mismatch, so it survives only when
        ' no Button mismatches its Tag.
        ToolStripStatusLabel1.Text = "Conprite"
        ' Me.Controls holds only the form's direct children, so buttons placed inside a container
        ' would not be visited. Non-Button controls are skipped by the TypeOf test.
        For Each ctl As Control In Me.Controls
            ' AndAlso ensures that Tag is converted only for Buttons. For example, a Tag of "Red"
            ' gives Color.FromName("Red"), and the test fails only while that tile's BackColor is
            ' Red.
            If TypeOf ctl Is Button AndAlso ctl.BackColor <> Color.FromName(ctl.Tag) Then
                ' There is no Exit For, but nothing in the loop sets the text back, so one
                ' mismatch is enough to keep it empty.
                ToolStripStatusLabel1.Text = ""     'まだ揃っていない
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mixes the board by kaisu random swaps of two tiles through CheckC.
    ''' </summary>
    Private Sub Shaffle(kaisu As Integer)
        ' If kaisu is zero or negative, the For loop body never runs and the board is left as it
        ' is.
        Dim i As Integer
        ' Randomize seeds Rnd from the system timer, so each run draws a different sequence.
        Randomize()
        For i = 1 To kaisu
            ' Rnd is at least 0 and below 1, so Rnd()*24+1 lies from 1 up to just under 25, and
            ' Int gives 1 to 24. For example, 0.5 gives 13 and "Button13". The two draws are
            ' independent, so a tile can be swapped with itself (no change) or with a tile that is
            ' not a neighbour. Each swap also updates the status text, and cIndex is left as it
            ' is.
            CheckC(Me.Controls("Button" & Int(Rnd() * 24 + 1)), Me.Controls("Button" & Int(Rnd() * 24 + 1)))
        Next
    End Sub

    ''' <summary>
    ''' Start only cancels the current selection; it does not change any BackColor or the status
    ''' text.
    ''' </summary>
    Private Sub スタートToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles スタートToolStripMenuItem.Click
        If cIndex <> 99 Then
            ' A cIndex from 1 to 24 names its tile by building the control name; for example, 7
            ' looks up "Button7" and drops its white mark.
            Me.Controls("Button" & cIndex).ForeColor = Color.Black   '選択の取り消し
        End If
        cIndex = 99
    End Sub

    Private Sub 回混ぜるToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 回混ぜるToolStripMenuItem.Click
        ' Shaffle(100) draws 100 pairs; draws that pick the same tile twice change nothing.
        Shaffle(100)
    End Sub

    Private Sub 回混ぜるToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles 回混ぜるToolStripMenuItem1.Click
        ' This item is the same as the 100 item, but with 200 random pair draws.
        Shaffle(200)
    End Sub

    Private Sub 回混ぜるToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles 回混ぜるToolStripMenuItem2.Click
        ' This item is the same again, with 300 random pair draws.
        Shaffle(300)
    End Sub

End Class
