''' <summary>
''' Runs a tic-tac-toe match of repeated rounds in which the player marks ○ by clicking one of nine
''' cell buttons and the computer answers with × when 次へ is pressed. State is kept in control texts:
''' 選択判定 flags that the player has marked this turn, 得点判定 that a line was just scored, and 回数 counts
''' rounds. Each 次へ press copies the button texts into ボタン, lets the computer move, scores full
''' lines using the ビンゴ table, then writes ボタン back to the buttons. The 次へ caption doubles as a
''' state flag, since cell clicks are refused unless it reads "次へ ⇒". Reaching 10 points ends the
''' program.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Board mirror indexed 1 to 9, matching b1 to b9; index 0 is never used.
    ''' </summary>
    Dim ボタン(9) As String
    ''' <summary>
    ''' Per-cell flag, 1 when the cell belongs to a scored line, read by 完全に埋める to pick its back
    ''' color.
    ''' </summary>
    Dim 色(9) As Long
    ''' <summary>
    ''' Eight lines of three cell numbers each, filled on every 次へ press and used for both the move
    ''' search and the scoring.
    ''' </summary>
    Dim ビンゴ(7, 2) As Long
    Dim n, m As Long
    Dim i, カウント As Long


    Private Sub 次へ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 次へ.Click


        ' The draw caption is set at the end of a previous press when all nine cells were filled
        ' with no score, so this press only starts the next round.
        If 次へ.Text = "【引き分け】 ⇒" Then
            次へ.Text = "次へ ⇒"
            完全に消す()
            先攻を決める()


        Else
            次へ.Text = "次へ ⇒"

            ビンゴ(0, 0) = 7
            ビンゴ(0, 1) = 8
            ビンゴ(0, 2) = 9
            ビンゴ(1, 0) = 4
            ビンゴ(1, 1) = 5
            ビンゴ(1, 2) = 6
            ビンゴ(2, 0) = 1
            ビンゴ(2, 1) = 2
            ビンゴ(2, 2) = 3
            ビンゴ(3, 0) = 7
            ビンゴ(3, 1) = 4
            ビンゴ(3, 2) = 1
            ビンゴ(4, 0) = 8
            ビンゴ(4, 1) = 5
            ビンゴ(4, 2) = 2
            ビンゴ(5, 0) = 9
            ビンゴ(5, 1) = 6
            ビンゴ(5, 2) = 3
            ビンゴ(6, 0) = 7
            ビンゴ(6, 1) = 5
            ビンゴ(6, 2) = 3
            ビンゴ(7, 0) = 9
            ビンゴ(7, 1) = 5
            ビンゴ(7, 2) = 1



            ボタンの表示を記憶()

            ' A point was scored on the previous press, so this press either starts the next round
            ' or ends the game once someone reaches 10 or more.
            If 得点判定.Text = 1 Then
                ' The score texts are strings, so these comparisons rely on VB converting them to
                ' numbers.
                If あなたの得点.Text < 10 And 相手の得点.Text < 10 Then
                    得点判定.Text = 0
                    次へ.Text = "次へ ⇒"
                    完全に消す()
                    先攻を決める()

                Else

                    ' Only one side can be at 10 or more here, because every point triggers this
                    ' check on the next press.
                    If あなたの得点.Text >= 10 Then
                        ' End closes the whole program.
                        MsgBox("あなたの勝ち！", vbInformation)


                        End

                    Else

                        MsgBox("相手の勝ち！", vbCritical)


                        End

                    End If
                End If

            Else

                ' 0 means no cell was clicked since the last press: a full board is cleared,
                ' otherwise the press does nothing.
                If 選択判定.Text = 0 Then
                    If b1.Text <> "" And b2.Text <> "" And b3.Text <> "" And b4.Text <> "" And b5.Text <> "" And b6.Text <> "" And b7.Text <> "" And b8.Text <> "" And b9.Text <> "" Then
                        完全に消す()
                    Else
                        Exit Sub
                    End If

                Else

                    ' The computer plays a winning or blocking move 14 times in 15; on a 1 the
                    ' search is skipped and the move is random.
                    If 乱数(1, 15) <> 1 Then
                        カウント = 0


                        ' First pass looks for a line holding two × and places × in its empty cell
                        ' to complete it.
                        For n = 0 To 7

                            カウント = 0


                            For m = 0 To 2
                                If ボタン(ビンゴ(n, m)) = "×" Then
                                    カウント = カウント + 1
                                End If
                            Next
                            ' Two × with the third cell holding ○ finds no empty cell, so the
                            ' search moves on to the next line.
                            If カウント = 2 Then
                                For m = 0 To 2
                                    If ボタン(ビンゴ(n, m)) = "" Then
                                        ボタン(ビンゴ(n, m)) = "×"
                                        GoTo 得点を調べる
                                    End If
                                Next
                            End If

                        Next

                        カウント = 0

                        ' Second pass blocks: a line with two ○ and one empty cell gets × there.
                        For n = 0 To 7


                            カウント = 0

                            For m = 0 To 2

                                If ボタン(ビンゴ(n, m)) = "○" Then
                                    カウント = カウント + 1
                                End If
                            Next
                            If カウント = 2 Then
                                For m = 0 To 2
                                    If ボタン(ビンゴ(n, m)) = "" Then
                                        ボタン(ビンゴ(n, m)) = "×"
                                        GoTo 得点を調べる
                                    End If
                                Next
                            End If

                        Next
                    End If


                    ' The outer loop only checks that some cell is empty; the Do loop then draws
                    ' random cells until it hits an empty one, and the GoTo leaves both loops.
                    ' With no empty cell nothing is placed.
                    For n = 1 To 9
                        If ボタン(n) = "" Then

                            Do
                                n = 乱数(1, 9)

                                If ボタン(n) = "" Then
                                    ボタン(n) = "×"
                                    GoTo 得点を調べる
                                End If
                            Loop
                        End If
                    Next

                End If


得点を調べる:


                カウント = 0
                ' Each line of three ○ adds a point, so one mark that completes two lines scores
                ' 2.
                For n = 0 To 7
                    カウント = 0
                    For m = 0 To 2
                        If ボタン(ビンゴ(n, m)) = "○" Then
                            カウント = カウント + 1
                        End If
                    Next
                    ' A scored line sets 得点判定 so that the next press runs the round-end branch
                    ' instead of a move.
                    If カウント = 3 Then
                        あなたの得点.Text = あなたの得点.Text + 1
                        得点判定.Text = 1
                        For m = 0 To 2
                            色(ビンゴ(n, m)) = 1
                        Next
                        次へ.Text = "【あなたは +1点】 ⇒"
                        完全に埋める()
                        ボタンの表示を記憶()
                    End If
                Next
                カウント = 0
                ' Same count for ×, run even if the player scored this press.
                For n = 0 To 7
                    カウント = 0
                    For m = 0 To 2
                        If ボタン(ビンゴ(n, m)) = "×" Then
                            カウント = カウント + 1
                        End If
                    Next
                    If カウント = 3 Then
                        相手の得点.Text = 相手の得点.Text + 1
                        得点判定.Text = 1
                        For m = 0 To 2
                            色(ビンゴ(n, m)) = 1
                        Next
                        次へ.Text = "【相手が +1点】 ⇒"
                        完全に埋める()
                    End If
                Next
                ' Reads the buttons' texts, which are refreshed from ボタン only after this check at
                ' the end of the method.
                If b1.Text <> "" And 得点判定.Text = 0 Then
                    If b2.Text <> "" Then
                        If b3.Text <> "" Then
                            If b4.Text <> "" Then
                                If b5.Text <> "" Then
                                    If b6.Text <> "" Then
                                        If b7.Text <> "" Then
                                            If b8.Text <> "" Then
                                                If b9.Text <> "" Then
                                                    次へ.Text = "【引き分け】 ⇒"
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ボタンの表示を更新()
        選択判定.Text = 0


    End Sub
    ''' <summary>
    ''' Quits the whole program after a Yes to the prompt.
    ''' </summary>
    Private Sub 飽きた_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 飽きた.Click
        If MsgBox("おっと本当にやめちゃうのか？？", vbYesNo) = vbYes Then
            End
        End If
    End Sub

    ''' <summary>
    ''' Resets scores, round count and first player to their starting values after confirmation,
    ''' without ending the program.
    ''' </summary>
    Private Sub 中止_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 中止.Click
        If MsgBox("おっと本当に中止しちゃうのか？？", vbYesNo) = vbNo Then
            Exit Sub
        End If
        完全に消す()
        ボタンの表示を更新()
        選択判定.Text = 0
        あなたの得点.Text = 0
        相手の得点.Text = 0
        次へ.Text = "次へ ⇒"
        回数.Text = 1
        得点判定.Text = 0
        先攻.Text = "あなた"


    End Sub
    Private Sub やり方_Click(ByVal sender As Object, ByVal e As EventArgs) Handles やり方.Click
        Form2.Show()


    End Sub
    ''' <summary>
    ''' All nine cell handlers share one pattern: one ○ per turn, and only when the 次へ caption is
    ''' the plain one, so clicks are blocked after a score or a draw until 次へ is pressed.
    ''' </summary>
    Private Sub b1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b1.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b1.Text = "" Then
            b1.Text = "○"
            選択判定.Text = 1


        End If
    End Sub
    Private Sub b2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b2.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b2.Text = "" Then
            b2.Text = "○"
            選択判定.Text = 1

        End If
    End Sub
    Private Sub b3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b3.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b3.Text = "" Then
            b3.Text = "○"
            選択判定.Text = 1

        End If



    End Sub
    Private Sub b4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b4.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b4.Text = "" Then
            b4.Text = "○"
            選択判定.Text = 1

        End If
    End Sub
    Private Sub b5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b5.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b5.Text = "" Then
            b5.Text = "○"
            選択判定.Text = 1

        End If
    End Sub
    Private Sub b6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b6.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b6.Text = "" Then
            b6.Text = "○"
            選択判定.Text = 1

        End If
    End Sub
    Private Sub b7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b7.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b7.Text = "" Then
            b7.Text = "○"
            選択判定.Text = 1


        End If
    End Sub
    Private Sub b8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b8.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b8.Text = "" Then
            b8.Text = "○"
            選択判定.Text = 1

        End If
    End Sub
    Private Sub b9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles b9.Click
        If 選択判定.Text = 1 Then Exit Sub
        If 次へ.Text <> "次へ ⇒" Then Exit Sub
        If b9.Text = "" Then
            b9.Text = "○"
            選択判定.Text = 1

        End If
    End Sub


    ''' <summary>
    ''' Returns a whole number from 下限値 to 上限値 inclusive; for 1 to 9, Rnd in [0,1) gives 9*Rnd+1 in
    ''' [1,10), and Int yields 1 to 9. Randomize reseeds on every call.
    ''' </summary>
    Function 乱数(ByVal 下限値 As Long, ByVal 上限値 As Long) As Long
        Randomize() '乱数の種を初期化
        乱数 = Int((上限値 - 下限値 + 1) * Rnd() + 下限値)
    End Function
    ''' <summary>
    ''' Paints every cell from 色: scored cells get RGB 255,192,192, the rest 192,255,255.
    ''' </summary>
    Sub 完全に埋める()

        For i = 1 To 9
            If 色(i) = 1 Then
                Controls("b" & i).BackColor = Color.FromArgb(255, 192, 192)
            Else
                Controls("b" & i).BackColor = Color.FromArgb(192, 255, 255)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Clears only ボタン and 色 and repaints; the button texts stay until ボタンの表示を更新 runs.
    ''' </summary>
    Sub 完全に消す()

        For i = 1 To 9
            ボタン(i) = ""
            色(i) = 0
        Next
        完全に埋める()

    End Sub
    ''' <summary>
    ''' Must run before any move logic so ボタン holds the player's latest ○.
    ''' </summary>
    Sub ボタンの表示を記憶()
        ボタン(1) = b1.Text
        ボタン(2) = b2.Text
        ボタン(3) = b3.Text
        ボタン(4) = b4.Text
        ボタン(5) = b5.Text
        ボタン(6) = b6.Text
        ボタン(7) = b7.Text
        ボタン(8) = b8.Text
        ボタン(9) = b9.Text
    End Sub
    ''' <summary>
    ''' Called right after 完全に消す, so the random cell is always empty. Rounds alternate: on even
    ''' counts the computer opens with a random ×.
    ''' </summary>
    Sub 先攻を決める()

        回数.Text = 回数.Text + 1
        If 回数.Text Mod 2 = 0 Then
            ボタン(乱数(1, 9)) = "×"
            先攻.Text = "相手"
        Else

            先攻.Text = "あなた"
        End If
    End Sub
    ''' <summary>
    ''' Pushes ボタン back to the buttons, making the computer's move and any clearing visible.
    ''' </summary>
    Sub ボタンの表示を更新()

        b1.Text = ボタン(1)
        b2.Text = ボタン(2)
        b3.Text = ボタン(3)
        b4.Text = ボタン(4)
        b5.Text = ボタン(5)
        b6.Text = ボタン(6)
        b7.Text = ボタン(7)
        b8.Text = ボタン(8)
        b9.Text = ボタン(9)
    End Sub
    Sub 罰ゲーム()


    End Sub

End Class
