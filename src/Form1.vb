''' <summary>
''' A small grid game in which a chain of blocks, steered with the arrow keys, moves on a 6 by 10
''' board and grows when coloured blocks entering from the four edges touch it. Form1_Load checks a
''' date saved in kazu.txt and then loads the ranking and options, and the start button or menu
''' calls syokika to reset the board and enables Timer1. Each Timer1_Tick shifts the position
''' history, moves the head, redraws the chain, collects touching coloured blocks, starts new ones
''' on a fixed schedule, advances them and raises the speed. The existB and existR arrays mirror
''' what drawblock, drawRblock, eraseblock and eraseRblock paint. syuuryou ends a game by stopping
''' the timer, clearing the board and inserting the score into the top-three table.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' houkou holds the last arrow key pressed, and houkouyobi holds the direction actually used on
    ''' the previous tick, so a key that reverses into the body can be rejected.
    ''' </summary>
    Dim houkou As String = "up"
    Dim houkouyobi As String = "up"
    ''' <summary>
    ''' These loop counters are shared at class level by every loop in the form, including loops in
    ''' methods called from inside other loops.
    ''' </summary>
    Dim i As Int16
    Dim j As Int16
    Dim k As Int16
    Dim a As Int16 = 1
    Dim b As Int16 = 1
    ''' <summary>
    ''' jibunX/jibunY are a position history: index 0 is the head, 1 to kazu-1 are the body, and
    ''' index kazu is the cell the tail has just left. With 61 slots and the game ending at length
    ''' 50, the shift always fits.
    ''' </summary>
    Dim jibunX(60) As Int16
    Dim jibunY(60) As Int16
    ''' <summary>
    ''' kazu is the chain length. It starts at 4, and reaching 50 ends the game with L2 shown.
    ''' </summary>
    Dim kazu As Int16 = 4
    ''' <summary>
    ''' time counts ticks since the start and is shown in Ltime. The spawn schedule in Timer1_Tick
    ''' is keyed on time - 4.
    ''' </summary>
    Dim time As Int16 = 0
    ''' <summary>
    ''' existB(x, y) is True where a chain block is painted. The board is x 1..6 and y 1..10, and
    ''' the array's 0..7 by 0..11 bounds leave a one-cell margin so a head one step off the board
    ''' can still be indexed.
    ''' </summary>
    Dim existB(7, 11) As Boolean
    ''' <summary>
    ''' existR(x, y, z) is True where a coloured block of kind z is painted. Kind 0 moves left from
    ''' the right edge, 1 moves right from the left edge, 2 moves down from the top and 3 moves up
    ''' from the bottom.
    ''' </summary>
    Dim existR(7, 11, 3) As Boolean
    ''' <summary>
    ''' These hold the current cell of each coloured block as a moving coordinate plus a fixed one:
    ''' newR/newRy for kind 0, newL/newLy for 1, newUx/newU for 2 and newDx/newD for 3. The start
    ''' values 7, 0, 0 and 11 lie one step outside the board, so the first step lands on the edge.
    ''' </summary>
    Dim newR As Int16 = 7
    Dim newRy As Int16 = 0
    Dim newL As Int16 = 0
    Dim newLy As Int16 = 0
    Dim newU As Int16 = 0
    Dim newUx As Int16 = 0
    Dim newD As Int16 = 11
    Dim newDx As Int16 = 0
    ''' <summary>
    ''' newblock(z) is True while coloured block kind z is travelling. Only one block of each kind
    ''' is tracked at a time.
    ''' </summary>
    Dim newblock(3) As Boolean
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ファイル読み込み
        Dim data(3) As Object
        ' kazu.txt holds up to four lines: three encoded date parts and an optional fourth line
        ' that is compared with a fixed string.
        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(".\data\kazu.txt")
        data(0) = sr.ReadLine()
        data(1) = sr.ReadLine()
        data(2) = sr.ReadLine()
        data(3) = sr.ReadLine()
        sr.Close()
        '時間保存されてなかったら
        If data(0) = "" Then
            Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(".\data\kazu.txt")
            ' Each date part is stored as part * factor + 100. For example, month 3 is stored as 3
            ' * 1234 + 100 = 3802.
            sw.WriteLine(Year(Now()) * 12 + 100)
            sw.WriteLine(Month(Now()) * 1234 + 100)
            sw.WriteLine(Day(Now()) * 4321 + 100)
            sw.Close()

            '保存されていたら
        Else
            Dim tmp(3) As Object
            tmp(0) = Year(Now())
            tmp(1) = Month(Now())
            tmp(2) = Day(Now())
            Dim ryodo(3) As Object
            ' This undoes the encoding: (3802 - 100) / 1234 = 3 gives the month back.
            ryodo(0) = (data(0) - 100) / 12
            ryodo(1) = (data(1) - 100) / 1234
            ryodo(2) = (data(2) - 100) / 4321

            '今日何日経過したか計算
            Select Case (ryodo(1))
                Case 1
                    ryodo(3) = (ryodo(0) - 2000) * 365 + ryodo(2)
                Case 2
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 31 + ryodo(2)
                Case 3
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 59 + ryodo(2)
                Case 4
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 90 + ryodo(2)
                Case 5
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 120 + ryodo(2)
                Case 6
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 151 + ryodo(2)
                Case 7
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 181 + ryodo(2)
                Case 8
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 212 + ryodo(2)
                Case 9
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 243 + ryodo(2)
                Case 10
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 273 + ryodo(2)
                Case 11
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 304 + ryodo(2)
                Case 12
                    ryodo(3) = (ryodo(0) - 2000) * 365 + 334 + ryodo(2)
            End Select
            Select Case (tmp(1))
                Case 1
                    tmp(3) = (tmp(0) - 2000) * 365 + tmp(2)
                Case 2
                    tmp(3) = (tmp(0) - 2000) * 365 + 31 + tmp(2)
                Case 3
                    tmp(3) = (tmp(0) - 2000) * 365 + 59 + tmp(2)
                Case 4
                    tmp(3) = (tmp(0) - 2000) * 365 + 90 + tmp(2)
                Case 5
                    tmp(3) = (tmp(0) - 2000) * 365 + 120 + tmp(2)
                Case 6
                    tmp(3) = (tmp(0) - 2000) * 365 + 151 + tmp(2)
                Case 7
                    tmp(3) = (tmp(0) - 2000) * 365 + 181 + tmp(2)
                Case 8
                    tmp(3) = (tmp(0) - 2000) * 365 + 212 + tmp(2)
                Case 9
                    tmp(3) = (tmp(0) - 2000) * 365 + 243 + tmp(2)
                Case 10
                    tmp(3) = (tmp(0) - 2000) * 365 + 273 + tmp(2)
                Case 11
                    tmp(3) = (tmp(0) - 2000) * 365 + 304 + tmp(2)
                Case 12
                    tmp(3) = (tmp(0) - 2000) * 365 + 334 + tmp(2)
            End Select
            '　1週間無料の処理
            If data(3) = "riuafkdnsajklvbnakiruwlanhweagfwagfrwa" Then
            ElseIf (tmp(3) - ryodo(3)) <= 7 And (tmp(3) - ryodo(3)) >= 0 Then
            Else
                ' The form is shown first so it is visible behind the modal Dialog2 while Load is
                ' still running.
                Me.Show()
                MenuStrip1.Enabled = False
                Bstart.Enabled = False
                Btyu.Enabled = False
                Dialog2.ShowDialog()
                Dim data2(3) As Object
                Dim kan As System.IO.StreamReader = New System.IO.StreamReader(".\data\kazu.txt")
                data2(0) = kan.ReadLine()
                data2(1) = kan.ReadLine()
                data2(2) = kan.ReadLine()
                data2(3) = kan.ReadLine()
                kan.Close()
                If data2(3) = "riuafkdnsajklvbnakiruwlanhweagfwagfrwa" Then
                    MenuStrip1.Enabled = True
                    Bstart.Enabled = True
                    Btyu.Enabled = True
                End If
            End If
        End If


        '画像取得
        Panel2.BackgroundImage = Image.FromFile("./pic/waku.bmp")

        'ランキング読み込み
        Dim rsr As System.IO.StreamReader = New System.IO.StreamReader(".\data\ranking.txt")
        For i = 0 To 2
            Dim line As String = rsr.ReadLine()
            Dim str() As Object
            str = line.Split(",")
            rank(i, 0) = str(0)
            rank(i, 1) = str(1)
        Next
        rsr.Close()


        'オプション読み込み
        Dim rd As System.IO.StreamReader = New System.IO.StreamReader(".\data\option.txt")
        If rd.ReadLine() = "nasi" Then
            Btyu.Visible = False
        End If
        If rd.ReadLine() = "kuro" Then
            iro = "blockblack"
        Else
            iro = "blockblue"
        End If
        Timer1.Interval = rd.ReadLine()
        rd.Close()
    End Sub
    ''' <summary>
    ''' Resets the board before enabling the timer, so the first tick starts from the fixed 2 by 2
    ''' start chain.
    ''' </summary>
    Private Sub Bstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bstart.Click
        syokika()
        Timer1.Enabled = True
        Btyu.Enabled = True
        '構えポジション
        TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' The button's caption doubles as the pause state. syokika sets it to "中断", so a new game
    ''' always starts in the running state.
    ''' </summary>
    Private Sub Btyu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btyu.Click
        If Btyu.Text = "中断" Then
            Timer1.Enabled = False
            Btyu.Text = "再開"
        ElseIf Btyu.Text = "再開" Then
            Timer1.Enabled = True
            Btyu.Text = "中断"
        End If
    End Sub
    ''' <summary>
    ''' Puts every cell, flag and counter back to its start state. It runs before every game from
    ''' both the button and the menu.
    ''' </summary>
    Private Sub syokika()
        '消す
        For i = 1 To 6
            For j = 1 To 10
                ' The k loop clears all four coloured layers of a cell. The erase is repeated for
                ' each layer, which repaints the same black cell.
                For k = 0 To 3
                    eraseblock(i, j)
                    existB(i, j) = False
                    existR(i, j, k) = False
                Next
            Next
        Next

        'スピードをノーマルに戻す
        Timer1.Interval = 500
        Lhayasa.Text = "Lv 1"

        'ラベル消す
        L.Visible = False
        L2.Visible = False

        'デフォルトの四角
        drawblock(3, 5)
        drawblock(3, 6)
        drawblock(4, 6)
        drawblock(4, 5)
        existB(3, 5) = True
        existB(3, 6) = True
        existB(4, 6) = True
        existB(4, 5) = True
        '初期値
        jibunX(0) = 3
        jibunX(1) = 3
        jibunX(2) = 4
        jibunX(3) = 4
        jibunY(0) = 5
        jibunY(1) = 6
        jibunY(2) = 6
        jibunY(3) = 5
        houkou = "up"
        houkouyobi = "up"
        Ltime.Text = 0
        time = 0
        Lkazu.Text = 4
        kazu = 4
        Btyu.Text = "中断"
        turn = 0

        '増える時間初期化
        newR = 7
        newRy = 0
        newL = 0
        newLy = 0
        newU = 0
        newUx = 0
        newD = 11
        newDx = 0

        '増える方向初期化
        For i = 0 To 3
            newblock(i) = False
        Next
    End Sub
    ''' <summary>
    ''' Coloured blocks advance only on turns where turn Mod speed = 0, which is every second tick.
    ''' On the other ticks the pickup scan runs instead.
    ''' </summary>
    Dim speed As Int16 = 2
    ''' <summary>
    ''' This is the top-three table, declared Friend so it is reachable from other code in the
    ''' assembly.
    ''' </summary>
    Friend rank(2, 1) As Object
    ''' <summary>
    ''' Stops the game, clears the board, and when point beats the third score, shifts the lower
    ''' places down, stores the score, rewrites ranking.txt and shows Dialog1 with the place. A
    ''' score that does not beat third place leaves the file untouched.
    ''' </summary>
    Private Sub syuuryou(ByVal point As Int16)
        Timer1.Enabled = False
        L.Visible = True
        '消す
        For i = 1 To 6
            For j = 1 To 10
                For k = 0 To 3
                    eraseblock(i, j)
                    existB(i, j) = False
                    existR(i, j, k) = False
                Next
            Next
        Next
        Btyu.Enabled = False
        Dim sw As System.IO.StreamWriter
        ' For example, with scores 30, 20, 10 and point 25: 25 does not beat 30 but beats 20, so
        ' 20 moves to third and 25 becomes second.
        If rank(2, 1) < point Then
            If rank(0, 1) < point Then
                Dialog1.rank.Text = 1
                ' Lower places move down, names with their scores, before the new score is
                ' stored, so no entry is overwritten early.
                rank(2, 0) = rank(1, 0)
                rank(2, 1) = rank(1, 1)
                rank(1, 0) = rank(0, 0)
                rank(1, 1) = rank(0, 1)
                rank(0, 1) = point
            ElseIf rank(1, 1) < point Then
                Dialog1.rank.Text = 2
                rank(2, 0) = rank(1, 0)
                rank(2, 1) = rank(1, 1)
                rank(1, 1) = point
            Else
                Dialog1.rank.Text = 3
                rank(2, 1) = point
            End If
            sw = New System.IO.StreamWriter(".\data\ranking.txt", False)
            sw.WriteLine(rank(0, 0) & "," & rank(0, 1))
            sw.WriteLine(rank(1, 0) & "," & rank(1, 1))
            sw.WriteLine(rank(2, 0) & "," & rank(2, 1))
            sw.Close()
            Dialog1.Show()
        End If


    End Sub
    Dim iro As String = "blockblue"
    ''' <summary>
    ''' After the modal options dialog closes, option.txt is reread in the same format as in Load.
    ''' Here the pause button is also made visible again, and the interval applies at once, even
    ''' mid-game, until a speed level overrides it.
    ''' </summary>
    Private Sub オプションOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オプションOToolStripMenuItem.Click
        optionss.ShowDialog()
        Dim rd As System.IO.StreamReader = New System.IO.StreamReader(".\data\option.txt")
        If rd.ReadLine() = "nasi" Then
            Btyu.Visible = False
        Else
            Btyu.Visible = True
        End If
        If rd.ReadLine() = "kuro" Then
            iro = "blockblack"
        Else
            iro = "blockblue"
        End If
        Timer1.Interval = rd.ReadLine()
        rd.Close()
    End Sub
    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub スタートSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles スタートSToolStripMenuItem.Click
        syokika()
        Timer1.Enabled = True
        Btyu.Enabled = True
        TextBox1.Focus()
    End Sub
    Private Sub ランキングRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ランキングRToolStripMenuItem.Click
        ranking.Show()
    End Sub
    Dim turn As Int16
    ''' <summary>
    ''' One game step. The order matters: the history shifts, the head moves, the tail is erased,
    ''' collision is checked, the chain is redrawn, pickups are scanned, blocks are spawned and
    ''' advanced, and then the speed is set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'kazu50だったら終了
        If kazu = 50 Then
            L2.Visible = True
            syuuryou(kazu)
            Exit Sub

        End If

        '時間表示
        time = time + 1
        ' turn runs parallel to time and decides, through Mod speed, whether this tick advances
        ' coloured blocks or scans for pickups.
        turn = turn + 1
        Ltime.Text = time
        ' Each entry moves one slot toward the tail, from 60 down to 1, so the old head ends up at
        ' index 1.
        For i = 1 To 60
            jibunX(60 - i + 1) = jibunX(60 - i)
            jibunY(60 - i + 1) = jibunY(60 - i)
        Next
        jibunX(0) = jibunX(1)
        jibunY(0) = jibunY(1)


        '方向決定
        Select Case houkou
            Case "up"
                jibunY(0) = jibunY(1) - 1
            Case "down"
                jibunY(0) = jibunY(1) + 1
            Case "right"
                jibunX(0) = jibunX(1) + 1
            Case "left"
                jibunX(0) = jibunX(1) - 1
        End Select

        '1つ前と同じ座標だったら
        If jibunX(0) = jibunX(2) And jibunY(0) = jibunY(2) Then
            jibunX(0) = jibunX(1)
            jibunY(0) = jibunY(1)
            Select Case houkouyobi
                Case "up"
                    jibunY(0) = jibunY(1) - 1
                Case "down"
                    jibunY(0) = jibunY(1) + 1
                Case "right"
                    jibunX(0) = jibunX(1) + 1
                Case "left"
                    jibunX(0) = jibunX(1) - 1
            End Select
            houkou = houkouyobi
        End If
        houkouyobi = houkou

        '尻尾消す
        eraseblock(jibunX(kazu), jibunY(kazu))

        '同じ座標にブロックがあれば
        If existB(jibunX(0), jibunY(0)) = True Then
            syuuryou(kazu)
            Exit Sub
        End If

        ' A head off the board ends the game inside drawblock, and the tick ends with it.
        For i = 1 To kazu
            drawblock(jibunX(i - 1), jibunY(i - 1))
            If Timer1.Enabled = False Then
                Exit Sub
            End If
        Next

        '1頭身増える
        For i = 1 To 6
            For j = 1 To 10
                If existB(i, j) And (turn Mod speed) <> 0 Then
                    If existR(i, j, 0) = True Then
                        existR(i, j, 0) = False
                        drawblock(jibunX(kazu), jibunY(kazu))
                        kazu = kazu + 1
                        Lkazu.Text = kazu
                        newblock(0) = False
                        newR = 0
                        newRy = 0
                    End If
                    If existR(i, j, 1) = True Then
                        existR(i, j, 1) = False
                        drawblock(jibunX(kazu), jibunY(kazu))
                        kazu = kazu + 1
                        Lkazu.Text = kazu
                        newblock(1) = False
                        newL = 0
                        newLy = 0
                    End If
                    If existR(i, j, 2) = True Then
                        existR(i, j, 2) = False
                        drawblock(jibunX(kazu), jibunY(kazu))
                        kazu = kazu + 1
                        Lkazu.Text = kazu
                        newblock(2) = False
                        newU = 0
                        newUx = 0
                    End If
                    If existR(i, j, 3) = True Then
                        existR(i, j, 3) = False
                        drawblock(jibunX(kazu), jibunY(kazu))
                        kazu = kazu + 1
                        Lkazu.Text = kazu
                        newblock(3) = False
                        newD = 0
                        newDx = 0
                    End If
                End If
            Next

        Next

        '乱数初期化
        Randomize()

        '行動の更新
        Select Case time - 4
            Case 26, 52, 78, 100, 114, 140, 161, 196, 214, 232, 246, 260
                newblock(0) = True
                newRy = Int(Rnd() * 8) + 2
                newR = 7
            Case 16, 40, 64, 84, 108, 126, 152, 168, 184, 202, 220, 238, 262
                newblock(1) = True
                newLy = Int(Rnd() * 8) + 2
                newL = 0
            Case 0, 30, 58, 94, 116, 138, 162, 183, 206, 228, 252
                newblock(2) = True
                newUx = Int(Rnd() * 4) + 2
                newU = 0
            Case 8, 46, 70, 92, 124, 148, 176, 198, 219, 256
                newblock(3) = True
                newDx = Int(Rnd() * 4) + 2
                newD = 11
        End Select

        ' Each active kind clears its flag and takes one step. Reaching the opposite off-board
        ' edge ends the game. Stepping onto a chain block grows the chain by one and retires the
        ' block. Otherwise the block is drawn in the new cell and the previous cell is erased.
        If turn Mod speed = 0 Then
            '増える
            '左消して右に書く
            If newblock(0) = True Then
                existR(newR, newRy, 0) = False
                newR = newR - 1
                ' newR 0 means the block crossed the whole board from x = 6 without touching the
                ' chain.
                If newR = 0 Then
                    syuuryou(kazu)
                    Exit Sub
                ElseIf existB(newR, newRy) = True Then
                    drawblock(jibunX(kazu), jibunY(kazu))
                    kazu = kazu + 1
                    Lkazu.Text = kazu
                    If existB(newR + 1, newRy) = False Then
                        eraseRblock(newR + 1, newRy, 0)
                    End If

                    newblock(0) = False
                    newR = 0
                    newRy = 0
                Else
                    drawRblock(newR, newRy, 0)
                    ' The previous cell is skipped when newR is 6, because that block came from x
                    ' = 7, which is off the board. It is also skipped when the chain occupies the
                    ' previous cell, so no chain block is painted over.
                    If newR <> 6 And existB(newR + 1, newRy) = False Then
                        eraseRblock(newR + 1, newRy, 0)
                    End If
                End If
            End If
            '右消して左に書く
            If newblock(1) = True Then
                existR(newL, newLy, 1) = False
                newL = newL + 1
                If newL = 7 Then
                    syuuryou(kazu)
                    Exit Sub
                ElseIf existB(newL, newLy) = True Then
                    drawblock(jibunX(kazu), jibunY(kazu))
                    kazu = kazu + 1
                    Lkazu.Text = kazu
                    ' Later kinds also leave a previous cell alone while an earlier kind's flag is
                    ' set there (kind 1 checks 0, kind 2 checks 0 and 1, kind 3 checks 0 to 2).
                    ' Earlier kinds do not check later ones.
                    If existB(newL - 1, newLy) = False And existR(newL - 1, newLy, 0) = False Then
                        eraseRblock(newL - 1, newLy, 1)
                    End If
                    newblock(1) = False
                    newL = 0
                    newLy = 0
                Else
                    drawRblock(newL, newLy, 1)
                    ' newL 1 means the block came from off-board x = 0, so there is no previous
                    ' cell to erase.
                    If newL <> 1 And existB(newL - 1, newLy) = False And existR(newL - 1, newLy, 0) = False Then
                        eraseRblock(newL - 1, newLy, 1)
                    End If
                End If
            End If
            '下消して上に書く
            If newblock(2) = True Then
                existR(newUx, newU, 2) = False
                newU = newU + 1
                If newU = 11 Then
                    syuuryou(kazu)
                    Exit Sub
                ElseIf existB(newUx, newU) = True Then
                    drawblock(jibunX(kazu), jibunY(kazu))
                    kazu = kazu + 1
                    Lkazu.Text = kazu
                    If existB(newUx, newU - 1) = False And existR(newUx, newU - 1, 0) = False And existR(newUx, newU - 1, 1) = False Then
                        eraseRblock(newUx, newU - 1, 2)
                    End If
                    newblock(2) = False
                    newU = 0
                    newUx = 0
                Else
                    drawRblock(newUx, newU, 2)
                    ' newU 1 means the block came from off-board y = 0.
                    If newU <> 1 And existB(newUx, newU - 1) = False And existR(newUx, newU - 1, 0) = False And existR(newUx, newU - 1, 1) = False Then
                        eraseRblock(newUx, newU - 1, 2)
                    End If
                End If
            End If
            '上消して下に書く
            If newblock(3) = True Then
                existR(newDx, newD, 3) = False
                newD = newD - 1
                If newD = 0 Then
                    syuuryou(kazu)
                    Exit Sub
                ElseIf existB(newDx, newD) = True Then
                    drawblock(jibunX(kazu), jibunY(kazu))
                    kazu = kazu + 1
                    Lkazu.Text = kazu
                    If existB(newDx, newD + 1) = False And existR(newDx, newD + 1, 0) = False And existR(newDx, newD + 1, 1) = False And existR(newDx, newD + 1, 2) = False Then
                        eraseRblock(newDx, newD + 1, 3)
                    End If
                    newblock(3) = False
                    newD = 0
                    newDx = 0
                Else
                    drawRblock(newDx, newD, 3)
                    ' newD 10 means the block came from off-board y = 11.
                    If newD <> 10 And existB(newDx, newD + 1) = False And existR(newDx, newD + 1, 0) = False And existR(newDx, newD + 1, 1) = False And existR(newDx, newD + 1, 2) = False Then
                        eraseRblock(newDx, newD + 1, 3)
                    End If
                End If
            End If
        End If
        ' The checks run in rising order, so the highest threshold passed wins. For example, kazu
        ' 25 sets Lv 3 at 300 ms. These checks run every tick, so they replace any interval from
        ' option.txt once kazu exceeds 10.
        If kazu > 10 Then
            Lhayasa.Text = "Lv 2"
            Timer1.Interval = 400
        End If
        If kazu > 20 Then
            Lhayasa.Text = "Lv 3"
            Timer1.Interval = 300
        End If
        If kazu > 30 Then
            Lhayasa.Text = "Lv 4"
            Timer1.Interval = 150
        End If
        If kazu > 40 Then
            Lhayasa.Text = "Lv 5"
            Timer1.Interval = 50
        End If
    End Sub

    ''' <summary>
    ''' A key only records the wanted direction. The next tick applies it, so only the last key
    ''' pressed between ticks counts, and a reversal is rejected there.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                houkou = "down"
            Case Keys.Up
                houkou = "up"
            Case Keys.Right
                houkou = "right"
            Case Keys.Left
                houkou = "left"
        End Select
    End Sub
    ''' <summary>
    ''' Paints the 40-pixel tile for cell (x, y) at ((x-1)*40, (y-1)*40), so (1,1) is at the origin
    ''' and (6,10) is at (200,360), and marks existB. The image is loaded from disk on every call. A
    ''' cell outside 1..6 by 1..10 is still painted and marked, and then ends the game.
    ''' </summary>
    Private Sub drawblock(ByVal x As Int16, ByVal y As Int16)
        Dim g As Graphics = Panel.CreateGraphics
        Dim pic As Image = Image.FromFile("./pic/" & iro & ".bmp")
        Dim Br As TextureBrush = New TextureBrush(pic)
        g.FillRectangle(Br, (x - 1) * 40, (y - 1) * 40, 40, 40)
        Br.Dispose()
        pic.Dispose()
        g.Dispose()
        existB(x, y) = True
        If x > 6 Or y > 10 Or x < 1 Or y < 1 Then
            syuuryou(kazu)
        End If
    End Sub
    ''' <summary>
    ''' The kind selects the tile: 0 is blockr, 1 blocky, 2 blockg and 3 blockp, with blockr also
    ''' used for any other value. The bounds check matches drawblock.
    ''' </summary>
    Private Sub drawRblock(ByVal x As Int16, ByVal y As Int16, ByVal z As Int16)
        Dim g As Graphics = Panel.CreateGraphics
        Dim Br1 As TextureBrush = New TextureBrush(Image.FromFile("./pic/blockr.bmp"))
        Dim Br2 As TextureBrush = New TextureBrush(Image.FromFile("./pic/blocky.bmp"))
        Dim Br3 As TextureBrush = New TextureBrush(Image.FromFile("./pic/blockg.bmp"))
        Dim Br4 As TextureBrush = New TextureBrush(Image.FromFile("./pic/blockp.bmp"))
        Dim Br As TextureBrush
        Br = Br1
        Select Case z
            Case 0
                Br = Br1
            Case 1
                Br = Br2
            Case 2
                Br = Br3
            Case 3
                Br = Br4
        End Select
        g.FillRectangle(Br, (x - 1) * 40, (y - 1) * 40, 40, 40)
        existR(x, y, z) = True
        If x > 6 Or y > 10 Or x < 1 Or y < 1 Then
            syuuryou(kazu)
        End If
    End Sub

    ''' <summary>
    ''' Repaints the cell as an empty board square (black fill, a dark gray outline, and dim gray
    ''' top and left edges) and clears only existB, leaving the coloured flags of that cell intact.
    ''' </summary>
    Private Sub eraseblock(ByVal x As Int16, ByVal y As Int16)
        Dim g As Graphics = Panel.CreateGraphics
        g.FillRectangle(Brushes.Black, (x - 1) * 40, (y - 1) * 40, 40, 40)
        g.DrawRectangle(Pens.DarkGray, (x - 1) * 40, (y - 1) * 40, 39, 39)
        g.DrawLine(Pens.DimGray, (x - 1) * 40, (y - 1) * 40, (x - 1) * 40, 40 * y - 2)
        g.DrawLine(Pens.DimGray, (x - 1) * 40, (y - 1) * 40, 40 * x - 2, (y - 1) * 40)
        g.Dispose()
        existB(x, y) = False

    End Sub
    ''' <summary>
    ''' Draws the same empty square but clears only existR for kind z, leaving existB and the other
    ''' kinds' flags intact.
    ''' </summary>
    Private Sub eraseRblock(ByVal x As Int16, ByVal y As Int16, ByVal z As Int16)
        Dim g As Graphics = Panel.CreateGraphics
        g.FillRectangle(Brushes.Black, (x - 1) * 40, (y - 1) * 40, 40, 40)
        g.DrawRectangle(Pens.DarkGray, (x - 1) * 40, (y - 1) * 40, 39, 39)
        g.DrawLine(Pens.DimGray, (x - 1) * 40, (y - 1) * 40, (x - 1) * 40, 40 * y - 2)
        g.DrawLine(Pens.DimGray, (x - 1) * 40, (y - 1) * 40, 40 * x - 2, (y - 1) * 40)
        g.Dispose()
        existR(x, y, z) = False

    End Sub
End Class
