''' <summary>
''' One test for each job of the game, through Form1 as the program shows it. Cells are
''' numbered like a numeric keypad: 7 8 9 on top, 1 2 3 at the bottom.
''' </summary>
Public Class GameTests
    Implements IDisposable

    ''' <summary>
    ''' The form under test, replaced by NewGame and disposed with the test class.
    ''' </summary>
    Private f As Form1
    ''' <summary>
    ''' Set by Answer's timer once it has clicked a message-box button, so a test can prove a box
    ''' appeared.
    ''' </summary>
    Private answered As Boolean

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts on a freshly shown Form1.
    ''' </summary>
    Public Sub New()
        NewGame()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Disposes any earlier form first, so tests that call this in a loop leave only one game open.
    ''' </summary>
    Private Sub NewGame()
        If f IsNot Nothing Then f.Dispose()
        f = New Form1
        f.Show()
    End Sub

    ''' <summary>
    ''' Finds the button by its control name among the form's direct controls and clicks it through
    ''' its Click handler.
    ''' </summary>
    Private Sub Press(name As String)
        CType(f.Controls(name), Button).PerformClick()
    End Sub

    Private Function Text(name As String) As String
        Return f.Controls(name).Text
    End Function

    Private Function Cell(n As Integer) As String
        Return Text("b" & n)
    End Function

    Private Function Count(mark As String) As Integer
        Return Enumerable.Range(1, 9).Count(Function(n) Cell(n) = mark)
    End Function

    ''' <summary>
    ''' Gives the lowest-numbered cell holding the mark and throws if there is none.
    ''' </summary>
    Private Function FirstCell(mark As String) As Integer
        Return Enumerable.Range(1, 9).First(Function(n) Cell(n) = mark)
    End Function

    ''' <summary>Lays out a position, for example Board("78", "5") for ○ in b7 b8 and × in b5.</summary>
    Private Sub Board(circles As String, crosses As String)
        For n = 1 To 9
            ' Each single digit in the strings names a cell, and a digit in both strings gives ○;
            ' cells in neither are cleared, so the layout replaces the whole board.
            f.Controls("b" & n).Text = If(circles.Contains(n), "○", If(crosses.Contains(n), "×", ""))
        Next
    End Sub

    ''' <summary>The player completes the top row: a point, shown until the next press.</summary>
    Private Sub ScoreAPoint()
        ' With ○ already in b7 and b8, the press on b9 completes the top row.
        Board("78", "")
        Press("b9")
        Press("次へ")
    End Sub

    ''' <summary>Has the next MsgBox answered with the button of this caption.</summary>
    Private Sub Answer(caption As String)
        ' The timer must be started before the press that opens the box, because the modal box
        ' blocks that press until it closes.
        answered = False
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                ' Checks the open forms every 100 ms while the box is up; the timer stops only
                ' once the caption is found.
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name <> "MessageBoxForm" Then Continue For
                    For Each c As Control In box.Controls
                        If c.Text = caption Then
                            t.Dispose()
                            answered = True
                            CType(c, Button).PerformClick()
                            Exit Sub
                        End If
                    Next
                Next
            End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub Start_OpensTheGameOnAnEmptyBoard()
        ' Runs the built program as its own process; the checks after it look at the form f made
        ' by this class.
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe")
        Using p = Process.Start(exe)
            Try
                ' WaitForExit returns False when the process is still running after 3 seconds, and
                ' the process is then killed either way.
                Assert.False(p.WaitForExit(3000), "the program ended on its own")
            Finally
                p.Kill()
            End Try
        End Using
        Assert.Equal("○×ゲーム", f.Text)
        Assert.Equal(0, Count("○") + Count("×"))
        ' Round, first player, player score and computer score.
        Assert.Equal({"1", "あなた", "0", "0"}, {Text("回数"), Text("先攻"), Text("あなたの得点"), Text("相手の得点")})
    End Sub

    <Fact>
    Public Sub MarkingACell_PutsOneCircleATurnInAnEmptyCell()
        Press("b5")
        ' A second cell in the same turn stays empty.
        Press("b1")
        Assert.Equal("○", Cell(5))
        Assert.Equal("", Cell(1))
        Press("次へ")
        Dim cross = FirstCell("×")
        ' A cell already holding × does not change when pressed.
        Press("b" & cross)
        Assert.Equal("×", Cell(cross))
        Dim empty = FirstCell("")
        Press("b" & empty)
        Assert.Equal("○", Cell(empty))
    End Sub

    <Fact>
    Public Sub Next_WithoutAMarkIsIgnored_AfterOneTheComputerPutsOneCross()
        ' Nothing is marked yet, so the computer places no cross.
        Press("次へ")
        Assert.Equal(0, Count("×"))
        Press("b5")
        Press("次へ")
        Assert.Equal(1, Count("○"))
        Assert.Equal(1, Count("×"))
        Assert.Equal("次へ ⇒", Text("次へ"))
    End Sub

    <Fact>
    Public Sub TheComputerCompletesItsOwnLineBeforeItBlocks()
        ' Each of the 10 passes sets up two fresh games, one where the computer can win and one
        ' where it can only block.
        Dim wins = 0, blocks = 0
        For i = 1 To 10
            NewGame()
            ' ○ in b1 and × in b7 b8; after the press on b2, b9 completes the top row for the
            ' computer.
            Board("1", "78")
            Press("b2")
            Press("次へ")
            If Cell(9) = "×" AndAlso Text("相手の得点") = "1" AndAlso Text("次へ") = "【相手が +1点】 ⇒" Then wins += 1
            NewGame()
            ' After the press on b2, ○ holds b1 b2, so b3 is the only cell that blocks the bottom
            ' row.
            Board("1", "7")
            Press("b2")
            Press("次へ")
            If Cell(3) = "×" Then blocks += 1
            Threading.Thread.Sleep(20)
        Next
        ' The computer may choose differently from run to run, so 6 or more of the 10 passes must
        ' pick each cell.
        Assert.InRange(wins, 6, 10)
        Assert.InRange(blocks, 6, 10)
    End Sub

    <Fact>
    Public Sub APlayersLineScoresAPoint_CancelsTheCrossAndLocksTheCells()
        ScoreAPoint()
        Assert.Equal("1", Text("あなたの得点"))
        Assert.Equal("【あなたは +1点】 ⇒", Text("次へ"))
        ' After the player's point the computer places no cross.
        Assert.Equal(0, Count("×"))
        Press("b1")
        Assert.Equal("", Cell(1))
    End Sub

    <Fact>
    Public Sub AFullBoardWithoutALineIsADraw_TheNextPressStartsARoundWithoutPoints()
        ' With the press on b3 the board is full, and none of the eight lines holds three of one
        ' mark.
        Board("7942", "8561")
        Press("b3")
        Press("次へ")
        Assert.Equal("【引き分け】 ⇒", Text("次へ"))
        Press("次へ")
        Assert.Equal("2", Text("回数"))
        Assert.Equal(0, Count("○"))
        Assert.Equal({"0", "0"}, {Text("あなたの得点"), Text("相手の得点")})
    End Sub

    <Fact>
    Public Sub APointOnTheLastCellIsNoDraw_TheNextPressStartsTheNextRound()
        ' The press on b3 fills the board and completes the bottom row 1 2 3, so it scores instead
        ' of drawing.
        Board("8412", "7956")
        Press("b3")
        Press("次へ")
        Assert.Equal({"1", "【あなたは +1点】 ⇒"}, {Text("あなたの得点"), Text("次へ")})
        Press("次へ")
        Dim empty = FirstCell("")
        Press("b" & empty)
        Press("次へ")
        Assert.Equal({"2", "○"}, {Text("回数"), Cell(empty)})
    End Sub

    <Fact>
    Public Sub AfterAPoint_TheNextRoundIsOpenedByTheComputerThenByThePlayer()
        ScoreAPoint()
        Press("次へ")
        Assert.Equal({"2", "相手"}, {Text("回数"), Text("先攻")})
        ' The player scored, so the computer opens round 2 with one cross.
        Assert.Equal({0, 1}, {Count("○"), Count("×")})
        ' Board clears that cross before the second point is made.
        ScoreAPoint()
        Press("次へ")
        Assert.Equal({"3", "あなた"}, {Text("回数"), Text("先攻")})
        Assert.Equal(0, Count("○") + Count("×"))
    End Sub

    <Fact>
    Public Sub Abort_AnsweredNoChangesNothing_YesStartsTheGameAgain()
        ScoreAPoint()
        Press("次へ")
        ScoreAPoint()
        Answer("No")
        ' The abort button asks through a message box, which the timer answers.
        Press("中止")
        Assert.True(answered)
        ' The No answer keeps two points, round 2, the computer as first player and the point
        ' caption.
        Assert.Equal({"2", "2", "相手", "【あなたは +1点】 ⇒"}, {Text("あなたの得点"), Text("回数"), Text("先攻"), Text("次へ")})
        Answer("Yes")
        Press("中止")
        Assert.True(answered)
        Assert.Equal({"0", "0", "1", "あなた", "次へ ⇒"}, {Text("あなたの得点"), Text("相手の得点"), Text("回数"), Text("先攻"), Text("次へ")})
        Assert.Equal(0, Count("○") + Count("×"))
        Press("b5")
        Press("次へ")
        Assert.Equal("○", Cell(5))
        Assert.Equal({"1", "1"}, {Text("回数"), CStr(Count("×"))})
    End Sub

    <Fact>
    Public Sub Quit_AnsweredNoKeepsTheGame()
        Press("b5")
        Answer("No")
        Press("飽きた")
        Assert.True(answered)
        Assert.True(f.Visible)
        Assert.Equal("○", Cell(5))
    End Sub

    <Fact>
    Public Sub HowToPlay_OpensTheRules()
        Press("やり方")
        ' Single also fails the test if more than one rules form is open.
        Dim rules = Application.OpenForms.OfType(Of Form2)().Single()
        Try
            Assert.True(rules.Visible)
            Assert.Contains("次へ", rules.Controls("Label1").Text)
            Assert.Contains("10点", rules.Controls("Label1").Text)
        Finally
            ' Closed even on failure, so no other test finds this form still open.
            rules.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AMarkThatCompletesTwoLinesScoresTwo_TheirCellsStayMarkedUntilTheNextBoard()
        Dim pink = Drawing.Color.FromArgb(255, 192, 192), cell = Drawing.Color.FromArgb(192, 255, 255)
        ' The press on b7 completes the top row 7 8 9 and the left column 7 4 1 at once, so cells
        ' 7, 8, 9, 4 and 1 turn pink.
        Board("8941", "562")
        Press("b7")
        Press("次へ")
        Assert.Equal("2", Text("あなたの得点"))
        For n = 1 To 9
            Assert.Equal(If("78941".Contains(n), pink, cell), f.Controls("b" & n).BackColor)
        Next
        ' The next press starts round 2, and every cell goes back to the plain colour.
        Press("次へ")
        Assert.Equal("2", Text("回数"))
        For n = 1 To 9
            Assert.Equal(cell, f.Controls("b" & n).BackColor)
        Next
    End Sub
End Class
