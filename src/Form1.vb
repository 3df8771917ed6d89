''' <summary>
''' Runs a four-player card game in which the user (A) plays each of the cards 1 to 15 once by
''' pressing its button, while three opponents (B, C, D) play from shuffled orders. ReSetting is
''' called once at load; it builds those orders and enables the buttons. Each button disables itself
''' and passes its number to PointCalc. PointCalc shows the four cards, charges every pair of equal
''' cards into a shared pot, and gives the round and the pot to the highest unmatched card, with a
''' surviving 1 beating a surviving 15 in the layouts it checks. After the fifteenth turn it reports
''' the user's rank and closes the application.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Opponent card orders, indexed by the user's card minus 1, so pressing button 7 reads slot 6
    ''' of each. ReSetting fills slots 0 to 14 only, so slot 15 stays 0 and PointCalc never reads
    ''' it.
    ''' </summary>
    Dim B_Array(15) As Integer
    Dim C_Array(15) As Integer
    Dim D_Array(15) As Integer
    ''' <summary>
    ''' Every player starts at 25000. The shown code never resets these scores; only PointCalc
    ''' changes them.
    ''' </summary>
    Dim A_Point As Integer = 25000
    Dim B_Point As Integer = 25000
    Dim C_Point As Integer = 25000
    Dim D_Point As Integer = 25000
    ''' <summary>
    ''' Turns played. PointCalc ends the game when this reaches 15, and because each button disables
    ''' itself, that is when all of the user's cards have been used.
    ''' </summary>
    Dim T_Count As Integer = 0
    ''' <summary>
    ''' Pot built from matched cards. It is cleared only when a round has a winner, so a drawn round
    ''' carries it into the next one.
    ''' </summary>
    Dim PotPoint As Integer = 0

    ''' <summary>
    ''' Resets the three opponent arrays to the order 1 to 15, shuffles each with random swaps,
    ''' zeroes the turn count and enables all fifteen user buttons. Points and the pot are left as
    ''' they are.
    ''' </summary>
    Private Sub ReSetting()
        Dim iLoop As Integer
        Dim R1 As Integer
        Dim R2 As Integer
        Dim Q As Integer
        Dim P As Integer

        For iLoop = 0 To 14
            B_Array(iLoop) = iLoop + 1
            C_Array(iLoop) = iLoop + 1
            D_Array(iLoop) = iLoop + 1
        Next

        ' Swapping two positions keeps the array a permutation of 1 to 15, even when R1 equals R2.
        ' Int(Rnd() * 15) always gives 0 to 14.
        ' Randomize without an argument seeds once from the system timer for all three shuffles.
        Randomize()
        ' 0 To 50 gives 51 swaps per array. The three loops are identical except for the array
        ' they change.
        For iLoop = 0 To 50
            Q = 0
            P = 0
            R1 = Int(Rnd() * 15)
            R2 = Int(Rnd() * 15)

            Q = B_Array(R1)
            P = B_Array(R2)

            B_Array(R1) = P
            B_Array(R2) = Q
        Next

        For iLoop = 0 To 50
            Q = 0
            P = 0
            R1 = Int(Rnd() * 15)
            R2 = Int(Rnd() * 15)

            Q = C_Array(R1)
            P = C_Array(R2)

            C_Array(R1) = P
            C_Array(R2) = Q
        Next

        For iLoop = 0 To 50
            Q = 0
            P = 0
            R1 = Int(Rnd() * 15)
            R2 = Int(Rnd() * 15)

            Q = D_Array(R1)
            P = D_Array(R2)

            D_Array(R1) = P
            D_Array(R2) = Q
        Next

        ' Zeroing the turn count here makes the 15-turn end check in PointCalc count from this
        ' deal.
        T_Count = 0

        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        Button11.Enabled = True
        Button12.Enabled = True
        Button13.Enabled = True
        Button14.Enabled = True
        Button15.Enabled = True

        MsgBox("初期化が完了しました")

    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' This is the only call to ReSetting, so the deal happens once per run.
        Call ReSetting()
    End Sub

    ''' <summary>
    ''' Plays one turn with the user's card Num. Num must be 1 to 15, because Num - 1 indexes the
    ''' opponent arrays and only slots 0 to 14 hold cards. Each opponent's card for the turn is the
    ''' value stored at that index, so the pairing of cards is fixed by the shuffle before play
    ''' starts.
    ''' </summary>
    Private Sub PointCalc(Num As Integer)

        Dim flgA As Boolean
        Dim flgB As Boolean
        Dim A_Num As Integer
        Dim flgC As Boolean
        Dim B_Num As Integer
        Dim flgD As Boolean
        Dim C_Num As Integer
        Dim D_Num As Integer

        ' Counted first, so the end-of-game check below sees this turn included.
        T_Count = T_Count + 1

        A_Num = Num

        ' Picture boxes 1 to 4 show the cards of A, B, C and D in that order. A value outside 1 to
        ' 15 would leave the previous image in place.
        If Num = 1 Then
            PictureBox1.Image = My.Resources._1.ToBitmap()
        ElseIf Num = 2 Then
            PictureBox1.Image = My.Resources._2.ToBitmap()
        ElseIf Num = 3 Then
            PictureBox1.Image = My.Resources._3.ToBitmap()
        ElseIf Num = 4 Then
            PictureBox1.Image = My.Resources._4.ToBitmap()
        ElseIf Num = 5 Then
            PictureBox1.Image = My.Resources._5.ToBitmap()
        ElseIf Num = 6 Then
            PictureBox1.Image = My.Resources._6.ToBitmap()
        ElseIf Num = 7 Then
            PictureBox1.Image = My.Resources._7.ToBitmap()
        ElseIf Num = 8 Then
            PictureBox1.Image = My.Resources._8.ToBitmap()
        ElseIf Num = 9 Then
            PictureBox1.Image = My.Resources._9.ToBitmap()
        ElseIf Num = 10 Then
            PictureBox1.Image = My.Resources._10.ToBitmap()
        ElseIf Num = 11 Then
            PictureBox1.Image = My.Resources._11.ToBitmap()
        ElseIf Num = 12 Then
            PictureBox1.Image = My.Resources._12.ToBitmap()
        ElseIf Num = 13 Then
            PictureBox1.Image = My.Resources._13.ToBitmap()
        ElseIf Num = 14 Then
            PictureBox1.Image = My.Resources._14.ToBitmap()
        ElseIf Num = 15 Then
            PictureBox1.Image = My.Resources._15.ToBitmap()
        End If

        ' After ReSetting the arrays hold only the values 1 to 15, so one of the fifteen cases
        ' always matches.
        Select Case B_Array(Num - 1)
            Case 1
                PictureBox2.Image = My.Resources._1.ToBitmap()
            Case 2
                PictureBox2.Image = My.Resources._2.ToBitmap()
            Case 3
                PictureBox2.Image = My.Resources._3.ToBitmap()
            Case 4
                PictureBox2.Image = My.Resources._4.ToBitmap()
            Case 5
                PictureBox2.Image = My.Resources._5.ToBitmap()
            Case 6
                PictureBox2.Image = My.Resources._6.ToBitmap()
            Case 7
                PictureBox2.Image = My.Resources._7.ToBitmap()
            Case 8
                PictureBox2.Image = My.Resources._8.ToBitmap()
            Case 9
                PictureBox2.Image = My.Resources._9.ToBitmap()
            Case 10
                PictureBox2.Image = My.Resources._10.ToBitmap()
            Case 11
                PictureBox2.Image = My.Resources._11.ToBitmap()
            Case 12
                PictureBox2.Image = My.Resources._12.ToBitmap()
            Case 13
                PictureBox2.Image = My.Resources._13.ToBitmap()
            Case 14
                PictureBox2.Image = My.Resources._14.ToBitmap()
            Case 15
                PictureBox2.Image = My.Resources._15.ToBitmap()
        End Select

        Select Case C_Array(Num - 1)
            Case 1
                PictureBox3.Image = My.Resources._1.ToBitmap()
            Case 2
                PictureBox3.Image = My.Resources._2.ToBitmap()
            Case 3
                PictureBox3.Image = My.Resources._3.ToBitmap()
            Case 4
                PictureBox3.Image = My.Resources._4.ToBitmap()
            Case 5
                PictureBox3.Image = My.Resources._5.ToBitmap()
            Case 6
                PictureBox3.Image = My.Resources._6.ToBitmap()
            Case 7
                PictureBox3.Image = My.Resources._7.ToBitmap()
            Case 8
                PictureBox3.Image = My.Resources._8.ToBitmap()
            Case 9
                PictureBox3.Image = My.Resources._9.ToBitmap()
            Case 10
                PictureBox3.Image = My.Resources._10.ToBitmap()
            Case 11
                PictureBox3.Image = My.Resources._11.ToBitmap()
            Case 12
                PictureBox3.Image = My.Resources._12.ToBitmap()
            Case 13
                PictureBox3.Image = My.Resources._13.ToBitmap()
            Case 14
                PictureBox3.Image = My.Resources._14.ToBitmap()
            Case 15
                PictureBox3.Image = My.Resources._15.ToBitmap()
        End Select

        Select Case D_Array(Num - 1)
            Case 1
                PictureBox4.Image = My.Resources._1.ToBitmap()
            Case 2
                PictureBox4.Image = My.Resources._2.ToBitmap()
            Case 3
                PictureBox4.Image = My.Resources._3.ToBitmap()
            Case 4
                PictureBox4.Image = My.Resources._4.ToBitmap()
            Case 5
                PictureBox4.Image = My.Resources._5.ToBitmap()
            Case 6
                PictureBox4.Image = My.Resources._6.ToBitmap()
            Case 7
                PictureBox4.Image = My.Resources._7.ToBitmap()
            Case 8
                PictureBox4.Image = My.Resources._8.ToBitmap()
            Case 9
                PictureBox4.Image = My.Resources._9.ToBitmap()
            Case 10
                PictureBox4.Image = My.Resources._10.ToBitmap()
            Case 11
                PictureBox4.Image = My.Resources._11.ToBitmap()
            Case 12
                PictureBox4.Image = My.Resources._12.ToBitmap()
            Case 13
                PictureBox4.Image = My.Resources._13.ToBitmap()
            Case 14
                PictureBox4.Image = My.Resources._14.ToBitmap()
            Case 15
                PictureBox4.Image = My.Resources._15.ToBitmap()
        End Select

        ' These copies are zeroed later when matched, while the arrays keep the original cards.
        B_Num = B_Array(Num - 1)
        C_Num = C_Array(Num - 1)
        D_Num = D_Array(Num - 1)

        ' Removes the played card from the opponent's label text, matched as two digits plus a
        ' comma: 7 becomes "07," and 12 becomes "12,". If the text has no such entry, Replace
        ' leaves it unchanged.
        If B_Num.ToString.Length = 1 Then
            Label5.Text = Label5.Text.Replace("0" & B_Num.ToString & ",", "")
        Else
            Label5.Text = Label5.Text.Replace(B_Num.ToString & ",", "")
        End If

        If C_Num.ToString.Length = 1 Then
            Label6.Text = Label6.Text.Replace("0" & C_Num.ToString & ",", "")
        Else
            Label6.Text = Label6.Text.Replace(C_Num.ToString & ",", "")
        End If

        If D_Num.ToString.Length = 1 Then
            Label7.Text = Label7.Text.Replace("0" & D_Num.ToString & ",", "")
        Else
            Label7.Text = Label7.Text.Replace(D_Num.ToString & ",", "")
        End If

        ' The flags record which players took part in any match this turn.
        flgA = False
        flgB = False
        flgC = False
        flgD = False

        ' Each of the six pairs is checked on its own, so a player in several matches pays for
        ' each one. Example: if A, B and C all play 5, the pairs A-B, A-C and B-C each charge 2000
        ' to both members. A, B and C then lose 4000 each, and the pot gains 3 × (4500 + 25) =
        ' 13575.
        If A_Num = B_Num Then
            flgA = True
            A_Point = A_Point - 2000
            flgB = True
            B_Point = B_Point - 2000
            PotPoint = PotPoint + 4500 + A_Num * B_Num
        End If

        If A_Num = C_Num Then
            flgA = True
            A_Point = A_Point - 2000
            flgC = True
            C_Point = C_Point - 2000
            PotPoint = PotPoint + 4500 + A_Num * C_Num
        End If

        If A_Num = D_Num Then
            flgA = True
            A_Point = A_Point - 2000
            flgD = True
            D_Point = D_Point - 2000
            PotPoint = PotPoint + 4500 + A_Num * D_Num
        End If

        If B_Num = C_Num Then
            flgB = True
            B_Point = B_Point - 2000
            flgC = True
            C_Point = C_Point - 2000
            PotPoint = PotPoint + 4500 + B_Num * C_Num
        End If

        If B_Num = D_Num Then
            flgB = True
            B_Point = B_Point - 2000
            flgD = True
            D_Point = D_Point - 2000
            PotPoint = PotPoint + 4500 + B_Num * D_Num
        End If

        If C_Num = D_Num Then
            flgC = True
            C_Point = C_Point - 2000
            flgD = True
            D_Point = D_Point - 2000
            PotPoint = PotPoint + 4500 + C_Num * D_Num
        End If

        ' Zeroing a matched card takes it out of the contest for this round, because zero sorts
        ' below every real card.
        If flgA = True Then
            A_Num = 0
        End If

        If flgB = True Then
            B_Num = 0
        End If

        If flgC = True Then
            C_Num = 0
        End If

        If flgD = True Then
            D_Num = 0
        End If

        ' All four flags are set only when every card belongs to a pair, as with 3, 3, 9, 9 or
        ' four equal cards. No one wins, no round payments are made, and the pot stays for the
        ' next turn.
        If flgA = True And flgB = True And flgC = True And flgD = True Then
            MsgBox("流局です", MsgBoxStyle.Information)
        Else
            ' The array has five slots. The extra slot stays 0 and, after the descending sort,
            ' always ends up in slot 4. Any two equal numbers set both flags, so the nonzero
            ' values here are always distinct and only one side can match SortedNums(0).
            Dim SortedNums(4) As Integer
            SortedNums(0) = A_Num
            SortedNums(1) = B_Num
            SortedNums(2) = C_Num
            SortedNums(3) = D_Num
            Array.Sort(SortedNums)
            Array.Reverse(SortedNums)
            ' This case applies when 15 and 1 both survive, with the 1 in slot 1 (only two
            ' survivors) or in slot 3 (four survivors). The holder of the 1 then takes the round
            ' instead of the 15.
            If (SortedNums(0) = 15 And SortedNums(1) = 1) Or (SortedNums(0) = 15 And SortedNums(3) = 1) Then
                ' The winner gets 3000 plus the pot minus ten times their card, and each other
                ' player pays 1000, matched or not. Example: if A wins with the 1 and the pot is
                ' 4525, A gains 3000 + 4525 - 10 = 7515.
                If A_Num = 1 Then
                    A_Point = A_Point + 3000 + PotPoint - (A_Num * 10)
                    B_Point = B_Point - 1000
                    C_Point = C_Point - 1000
                    D_Point = D_Point - 1000
                    PotPoint = 0
                    MsgBox("あなたの勝ちです", MsgBoxStyle.Information)
                ElseIf B_Num = 1 Then
                    A_Point = A_Point - 1000
                    B_Point = B_Point + 3000 + PotPoint - (B_Num * 10)
                    C_Point = C_Point - 1000
                    D_Point = D_Point - 1000
                    PotPoint = 0
                    MsgBox("相手１の勝ちです", MsgBoxStyle.Information)
                ElseIf C_Num = 1 Then
                    A_Point = A_Point - 1000
                    B_Point = B_Point - 1000
                    C_Point = C_Point + 3000 + PotPoint - (C_Num * 10)
                    D_Point = D_Point - 1000
                    PotPoint = 0
                    MsgBox("相手２の勝ちです", MsgBoxStyle.Information)
                ElseIf D_Num = 1 Then
                    A_Point = A_Point - 1000
                    B_Point = B_Point - 1000
                    C_Point = C_Point - 1000
                    D_Point = D_Point + 3000 + PotPoint - (D_Num * 10)
                    PotPoint = 0
                    MsgBox("相手３の勝ちです", MsgBoxStyle.Information)
                End If
            Else

                ' Otherwise the highest surviving card wins. Example: if B = 12 and D = 3 survive
                ' with a pot of 4525, B gains 3000 + 4525 - 120 = 7405, and A, C and D lose 1000
                ' each.
                If A_Num = SortedNums(0) Then
                    A_Point = A_Point + 3000 + PotPoint - (A_Num * 10)
                    B_Point = B_Point - 1000
                    C_Point = C_Point - 1000
                    D_Point = D_Point - 1000
                    PotPoint = 0
                    MsgBox("あなたの勝ちです", MsgBoxStyle.Information)
                ElseIf B_Num = SortedNums(0) Then
                    A_Point = A_Point - 1000
                    B_Point = B_Point + 3000 + PotPoint - (B_Num * 10)
                    C_Point = C_Point - 1000
                    D_Point = D_Point - 1000
                    PotPoint = 0
                    MsgBox("相手１の勝ちです", MsgBoxStyle.Information)
                ElseIf C_Num = SortedNums(0) Then
                    A_Point = A_Point - 1000
                    B_Point = B_Point - 1000
                    C_Point = C_Point + 3000 + PotPoint - (C_Num * 10)
                    D_Point = D_Point - 1000
                    PotPoint = 0
                    MsgBox("相手２の勝ちです", MsgBoxStyle.Information)
                ElseIf D_Num = SortedNums(0) Then
                    A_Point = A_Point - 1000
                    B_Point = B_Point - 1000
                    C_Point = C_Point - 1000
                    D_Point = D_Point + 3000 + PotPoint - (D_Num * 10)
                    PotPoint = 0
                    MsgBox("相手３の勝ちです", MsgBoxStyle.Information)
                End If

            End If

        End If

        ' The Integer scores are assigned to Text through implicit conversion to String.
        Label1.Text = A_Point
        Label2.Text = B_Point
        Label3.Text = C_Point
        Label4.Text = D_Point

        ' Ranks the user by final points. The checks run from first place down, so a user tied
        ' with another player gets the better place. Example: if A and C both finish on 31000 at
        ' the top, the message says first.
        If T_Count = 15 Then
            Dim SortedPoints(3) As Integer
            SortedPoints(0) = A_Point
            SortedPoints(1) = B_Point
            SortedPoints(2) = C_Point
            SortedPoints(3) = D_Point
            Array.Sort(SortedPoints)
            Array.Reverse(SortedPoints)
            If SortedPoints(0) = A_Point Then
                MsgBox("全局終了です。あなたは１位でした", MsgBoxStyle.Information)
            ElseIf SortedPoints(1) = A_Point Then
                MsgBox("全局終了です。あなたは２位でした", MsgBoxStyle.Information)
            ElseIf SortedPoints(2) = A_Point Then
                MsgBox("全局終了です。あなたは３位でした", MsgBoxStyle.Information)
            ElseIf SortedPoints(3) = A_Point Then
                MsgBox("全局終了です。あなたは４位でした", MsgBoxStyle.Information)
            End If
            ' The application exits right after the final message, so each run plays one game of
            ' fifteen turns.
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Each button disables itself before scoring, so its card cannot be played twice. The fifteen
    ''' handlers differ only in the number passed.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Call PointCalc(1)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Button2.Enabled = False
        Call PointCalc(2)
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Button3.Enabled = False
        Call PointCalc(3)
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Button4.Enabled = False
        Call PointCalc(4)
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Button5.Enabled = False
        Call PointCalc(5)
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Button6.Enabled = False
        Call PointCalc(6)
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Button7.Enabled = False
        Call PointCalc(7)
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Button8.Enabled = False
        Call PointCalc(8)
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Button9.Enabled = False
        Call PointCalc(9)
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Button10.Enabled = False
        Call PointCalc(10)
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Button11.Enabled = False
        Call PointCalc(11)
    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        Button12.Enabled = False
        Call PointCalc(12)
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        Button13.Enabled = False
        Call PointCalc(13)
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Button14.Enabled = False
        Call PointCalc(14)
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Button15.Enabled = False
        Call PointCalc(15)
    End Sub
End Class
