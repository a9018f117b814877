''' <summary>
''' Drives Form1 only through its controls, clicking tiles and menu items with PerformClick and
''' reading back colors and the status label. A white ForeColor marks a selected tile and black an
''' unselected one, while a swap moves BackColor between tiles. Board tests open Form1 through
''' OpenBoard, which keeps ESTART.ini holding "E START アプリ" only across New and Show. EStartGaDeru
''' instead polls with a timer for an EStart window while Form1 opens.
''' </summary>
Public Class FormTests

    <Fact>
    Sub タイルを選んで取り消す()
        Using f = OpenBoard()
            ' The first click selects the tile and whitens its text; clicking it again deselects
            ' it.
            f.Button12.PerformClick()
            Assert.Equal(Color.White, f.Button12.ForeColor)
            f.Button12.PerformClick()
            Assert.Equal(Color.Black, f.Button12.ForeColor)
        End Using
    End Sub

    <Fact>
    Sub となりと入れ替えて戻すとConprite()
        Using f = OpenBoard()
            ' Button1 (Red) and Button6 (Blue) are neighbours, so the second click swaps their
            ' colors and ends the selection without any status text.
            f.Button1.PerformClick()
            f.Button6.PerformClick()
            Assert.Equal(Color.Blue, f.Button1.BackColor)
            Assert.Equal(Color.Red, f.Button6.BackColor)
            Assert.Equal(Color.Black, f.Button1.ForeColor)
            Assert.Equal("", f.ToolStripStatusLabel1.Text)

            ' Swapping the same pair again restores the colors, and the status label then reads
            ' Conprite.
            f.Button1.PerformClick()
            f.Button6.PerformClick()
            Assert.Equal(Color.Red, f.Button1.BackColor)
            Assert.Equal(Color.Blue, f.Button6.BackColor)
            Assert.Equal("Conprite", f.ToolStripStatusLabel1.Text)

            'となりでないタイルは無視され、選択が残る
            f.Button12.PerformClick()
            f.Button13.PerformClick()
            Assert.Equal(Color.White, f.Button12.ForeColor)
            Assert.NotEqual(Color.White, f.Button13.ForeColor)
            Assert.Equal(Color.Lime, f.Button13.BackColor)
        End Using
    End Sub

    'となりは盤の上の位置から決める（上下左右の一つ隣）
    <Fact>
    Sub どの組もとなりだけが入れ替わる()
        Using f = OpenBoard()
            Dim tiles = f.Controls.OfType(Of Button)().ToList()
            Dim xs = tiles.Select(Function(t) t.Left).Distinct().OrderBy(Function(v) v).ToList()
            Dim ys = tiles.Select(Function(t) t.Top).Distinct().OrderBy(Function(v) v).ToList()
            For Each a In tiles
                For Each b In tiles
                    If a Is b Then Continue For
                    ' Distinct sorted Left and Top values give column and row indexes, so
                    ' neighbours differ by exactly one in total, e.g. same row, columns 2 and 3: 0
                    ' + 1 = 1.
                    Dim tonari = Math.Abs(xs.IndexOf(a.Left) - xs.IndexOf(b.Left)) + Math.Abs(ys.IndexOf(a.Top) - ys.IndexOf(b.Top)) = 1
                    Dim aIro = a.BackColor, bIro = b.BackColor
                    a.PerformClick()
                    b.PerformClick()
                    If tonari Then
                        Assert.True(a.BackColor = bIro AndAlso b.BackColor = aIro AndAlso a.ForeColor = Color.Black, $"{a.Text} と {b.Text} が入れ替わらない")
                        a.PerformClick()
                        b.PerformClick()
                    Else
                        Assert.True(a.BackColor = aIro AndAlso b.BackColor = bIro AndAlso a.ForeColor = Color.White, $"{a.Text} と {b.Text} が入れ替わった")
                        ' The click on b was ignored and a is still selected, so one more click on
                        ' a deselects it.
                        a.PerformClick()
                    End If
                Next
            Next
        End Using
    End Sub

    <Fact>
    Sub スタートで選択が終わり１００回混ぜる()
        Using f = OpenBoard()
            f.Button2.PerformClick()
            ' Start clears the selection, so the next click on Button3 becomes a fresh selection
            ' instead of a swap with Button2.
            f.スタートToolStripMenuItem.PerformClick()
            Assert.Equal(Color.Black, f.Button2.ForeColor)
            f.Button3.PerformClick()
            Assert.Equal(Color.Red, f.Button2.BackColor)
            Assert.Equal(Color.White, f.Button3.ForeColor)
            f.Button3.PerformClick()

            Dim tiles = f.Controls.OfType(Of Button)().ToList()
            Dim hajime = tiles.Select(Function(t) t.BackColor).ToList()
            ' Shuffling must keep eight tiles each of Red, Blue and Lime, change the color layout
            ' and leave the status label empty.
            f.回混ぜるToolStripMenuItem.PerformClick()
            Dim ima = tiles.Select(Function(t) t.BackColor).ToList()
            For Each iro In {Color.Red, Color.Blue, Color.Lime}
                Assert.Equal(8, ima.Where(Function(c) c = iro).Count())
            Next
            Assert.NotEqual(hajime, ima)
            Assert.Equal("", f.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact>
    Sub ESTART_iniでEスタートの案内が決まる()
        Assert.False(EStartGaDeru("E START アプリ"))
        Assert.True(EStartGaDeru(Nothing))
        Assert.True(EStartGaDeru("ほかのアプリ"))
    End Sub

    'Form1 を開き、EStart が出たらタイマーで閉じて、出たかどうかを返す
    Private Function EStartGaDeru(naiyou As String) As Boolean
        If naiyou IsNot Nothing Then File.WriteAllText("ESTART.ini", naiyou)
        Dim deta = False
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Each 100 ms tick looks for an open EStart form, records that
                                   ' it appeared and closes it.
                                   Dim fm = Application.OpenForms.OfType(Of EStart)().FirstOrDefault()
                                   If fm IsNot Nothing Then
                                       deta = True
                                       fm.Close()
                                   End If
                               End Sub
            t.Start()
            Using f As New Form1
                f.Show()
            End Using
        End Using
        File.Delete("ESTART.ini")
        Return deta
    End Function

    'ESTART.ini を置いて、Eスタートの案内なしで盤を開く
    Private Function OpenBoard() As Form1
        File.WriteAllText("ESTART.ini", "E START アプリ")
        OpenBoard = New Form1
        OpenBoard.Show()
        File.Delete("ESTART.ini")
    End Function

End Class
