Partial Public Class AutoEcoleEvaluation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Judges the option ticked among P1, P2 and P3 for the question whose number is in
    ''' Tampon2Solution, using the answer key of the course selected in ChoixCours. A right answer
    ''' is recorded by writing "ok" into both Tampon1Solution and Tampon2Solution. Every outcome
    ''' test reads those two markers rather than the radio buttons. Courses at indexes 1 to 5 only
    ''' show right or wrong. Indexes 7 and 8 also count points and end the run when NbreQuestion
    ''' reaches PointTotal.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' True when this question was already judged right before this click.
        Dim DejaJuge As Boolean = (Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok")

        ' Each course index has its own block, and the blocks exclude each other, so one answer
        ' key is applied per click. Indexes 1 to 5, 7 and 8 have a block. With index 0, 6 or any
        ' other index, the click changes nothing on the form. This block covers questions 51 to
        ' 165 and does not keep a score.
        If ChoixCours.SelectedIndex = 1 Then
            ' A match replaces the question number in Tampon2Solution with "ok". None of the later
            ' tests in this list can then match, so at most one rule fires per click. Matching is
            ' on the exact text: "051" or " 51" fits no rule and is judged like a wrong answer.
            ' Questions 51 to 55 expect P2.
            If Tampon2Solution.Text = "51" And P2.Checked = True Then
                ' The If condition is evaluated once, before its body runs, so setting
                ' Tampon2Solution on the next line does not cut this body short, and both markers
                ' are always written as a pair. Trace: "51" with P2 ticked fires here, and each of
                ' the remaining 114 tests in this block then compares "ok" with a number and stays
                ' false.
                Tampon1Solution.Text = "ok"
                ' From here on, the question number is gone from Tampon2Solution, and this handler
                ' never writes a number back. Until something replaces it, further clicks in this
                ' course find both markers "ok" as they start and show the success display again.
                Tampon2Solution.Text = "ok"
            End If
            ' Trace of a wrong answer: "52" with P1 ticked fails this test, and no later test
            ' names "52", so both markers keep the values they had when the click began. If
            ' neither was "ok", the failure block at the end of this course's block runs.
            If Tampon2Solution.Text = "52" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' And, unlike AndAlso, evaluates both operands, so P2.Checked is read even when the
            ' number does not match. Reading Checked changes nothing, so the outcome is the same
            ' as with a short-circuit test.
            If Tampon2Solution.Text = "53" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Each rule looks at one option only. With "54", P2 ticked is enough, because the
            ' handler does not test whether P1 or P3 are also checked.
            If Tampon2Solution.Text = "54" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' ChoixCours is read when the button is pressed, so "55" is judged by whichever course
            ' is selected at that moment. With P2 ticked it is right under indexes 1, 7 and 8
            ' alike, because all three expect P2 for 55.
            If Tampon2Solution.Text = "55" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 56 to 60 expect P3.
            If Tampon2Solution.Text = "56" And P3.Checked = True Then
                ' Trace: "56" with P3 ticked fires here. Course index 7 expects P2 for the same
                ' number, so the identical click is judged wrong there.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "57" with P3 ticked while Tampon1Solution already holds "ok" from an earlier
            ' answer. The rule writes "ok" into both markers anyway, and the success block runs as
            ' it would from a clean start.
            If Tampon2Solution.Text = "57" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "58" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "59" with P2 ticked matches nothing, because the P2 rules of this block stop
            ' at 55 and resume only at 66.
            If Tampon2Solution.Text = "59" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "60" with P1 ticked matches nothing and falls to the failure block; P1
            ' becomes the right answer only from 61.
            If Tampon2Solution.Text = "60" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 61 to 65 expect P1.
            If Tampon2Solution.Text = "61" And P1.Checked = True Then
                ' Trace: "61" with P1 ticked fires here. Among the courses with a rule for 61,
                ' only indexes 1 and 8 accept P1, while index 7 expects P3.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "62" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "63" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "64" with P3 ticked is judged wrong here, but the same click can earn a point
            ' in course index 7, where 61 to 70 expect P3.
            If Tampon2Solution.Text = "64" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "65" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 66 to 70 expect P2.
            If Tampon2Solution.Text = "66" And P2.Checked = True Then
                ' Trace: "66" with P2 ticked is right here. The same click in course index 7 is
                ' wrong, because that block expects P3 for 66.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "67" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "68" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "69" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "70" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 71 to 75 expect P3.
            If Tampon2Solution.Text = "71" And P3.Checked = True Then
                ' Trace: "71" with P3 ticked is right here. Course index 7 has no rule above 70,
                ' so there "71" is judged wrong whatever is ticked.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "72" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "73" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "74" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "75" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 76 to 80 expect P1.
            If Tampon2Solution.Text = "76" And P1.Checked = True Then
                ' Trace: "78" with P1 ticked sets both markers on this run's third test. The tests
                ' for 79, 80 and every later number then see "ok" and stay false.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "77" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "78" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "79" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "80" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 81 to 85 expect P2.
            If Tampon2Solution.Text = "81" And P2.Checked = True Then
                ' Trace: "83" with no option ticked fails every test, because each rule needs its
                ' own option checked. The click ends in the failure block with the options locked
                ' and Timer1 stopped.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "82" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "83" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "84" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "85" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 86 to 90 expect P1.
            If Tampon2Solution.Text = "86" And P1.Checked = True Then
                ' The key changes at this boundary: "85" expects P2 but "86" expects P1. So P1 on
                ' "85" is wrong, although it would be right one question later.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "87" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "88" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "89" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "90" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 91 to 95 expect P3.
            If Tampon2Solution.Text = "91" And P3.Checked = True Then
                ' Trace: "93" with P3 ticked fires the third test of this run. With P1 ticked it
                ' matches nothing, because the P1 runs around it are 86 to 90 and 96 to 100.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "92" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "93" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "94" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "95" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 96 to 100 expect P1.
            If Tampon2Solution.Text = "96" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "97" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "98" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "99" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Only the exact text "100" passes this test. "10" and "1000" both fail it, and
            ' because this block has no rule below 51 or above 165, both are judged wrong.
            If Tampon2Solution.Text = "100" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Questions 101 to 105 expect P2.
            If Tampon2Solution.Text = "101" And P2.Checked = True Then
                ' Three-digit numbers start with this run. Trace: "103" with P2 ticked fires the
                ' third test, and the 62 tests after it in this block then stay false.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "102" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "103" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "104" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "105" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 106 to 110 expect P3.
            If Tampon2Solution.Text = "106" And P3.Checked = True Then
                ' Trace with both markers already "ok" as the click starts: no rule can match,
                ' because Tampon2Solution holds "ok" instead of a number. This block does not
                ' consult DejaJuge, so the success block runs again, stopping Timer1 and locking
                ' the options once more.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "107" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "108" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "109" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "110" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 111 to 115 expect P1.
            If Tampon2Solution.Text = "111" And P1.Checked = True Then
                ' Trace: "112" with P3 ticked is wrong here. P3 is expected by 106 to 110 just
                ' before this run and by 121 to 125 further on, but not by 111 to 115.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "112" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "113" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "114" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "115" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 116 to 120 expect P2.
            If Tampon2Solution.Text = "116" And P2.Checked = True Then
                ' Trace: "118" with P2 ticked fires here. Course index 8 also expects P2 for 118,
                ' so both blocks give the same verdict for this click.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "117" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "118" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "119" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "120" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 121 to 125 expect P3; this is the last run shared with course index 8.
            If Tampon2Solution.Text = "121" And P3.Checked = True Then
                ' Trace: "124" with P3 ticked fires here and on the same number in course index 8.
                ' In that course the same click can also add a point, while here nothing is
                ' counted.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "122" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "123" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "124" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "125" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 126 to 145 expect P1; course index 8 has no rule for these.
            If Tampon2Solution.Text = "126" And P1.Checked = True Then
                ' The twenty tests from 126 to 145 all expect P1. For any of these numbers, P1
                ' ticked is right, and P2 or P3 ticked is wrong.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "127" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "128" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "129" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "130" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "131" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "132" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "133" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "134" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "135" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "136" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "137" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "138" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "139" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "140" with P1 ticked fires here, on the fifteenth test of this P1 run. The
            ' five tests for 141 to 145 then see "ok" and stay false.
            If Tampon2Solution.Text = "140" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "141" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "142" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "143" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "144" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "145" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 146 to 155 expect P2.
            If Tampon2Solution.Text = "146" And P2.Checked = True Then
                ' Trace: "150" with P2 ticked is right. With P1 ticked it is wrong, although P1
                ' was right for the twenty questions just before.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "147" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "148" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "149" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "150" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "151" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "152" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "153" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "154" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "155" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 156 to 165 expect P3; any higher number is judged wrong.
            If Tampon2Solution.Text = "156" And P3.Checked = True Then
                ' Trace: "165" with P3 ticked fires the last test of this block. "166" or any
                ' larger number reaches the failure block whatever is ticked.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "157" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "158" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "159" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "160" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Of the 115 rules in this block, 45 expect P1, 35 expect P2 and 35 expect P3. This P3
            ' run and the P2 run before it are the only ten-question runs here.
            If Tampon2Solution.Text = "161" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "162" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "163" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "164" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "165" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Both markers are "ok" when a rule above matched, or when they were already "ok" as
            ' the click began; this handler never sets them back. If only one of the two were
            ' "ok", neither this block nor the failure block below would run.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' In courses 1 to 5, Timer1 is stopped on every judged answer, right or wrong.
                Timer1.Stop()

                ' The failure pair and TempsFini are hidden so a result left from an earlier click
                ' is not shown next to this one.
                ImageTrouver.Visible = True
                ' ImageTrouver and TexteTrouver are always set together in this handler, and so
                ' are ImageRater and TexteRater, so each pair acts as one display.
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                ' This handler only ever hides TempsFini; no path here makes it visible.
                TempsFini.Visible = False

                ' The options are locked once the answer is judged, so the ticked choice cannot be
                ' changed. Nothing in this block unlocks them again.
                P1.Enabled = False
                ' Disabling an option does not clear its Checked state, so a later click on this
                ' question still reads the same ticked option.
                P2.Enabled = False
                P3.Enabled = False

                ' Choix is shown after every outcome, right or wrong.
                Choix.Visible = True

            End If

            ' Any click that matched no rule ends here. That includes a wrong option, no option
            ' ticked at all, and a question number outside this course's key (51 to 165). It gets
            ' the same timer stop and option lock as a right answer, only with the failure
            ' display.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                ' The markers are left untouched on this path. Another click with the same number
                ' and the same locked option is therefore judged again and fails again in the same
                ' way.
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                ' This handler never hides Choix; every block that touches it makes it visible.
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If


        ' Course index 2: questions 1 to 50, with no scoring. The key is not in runs of five, so
        ' each line stands alone. 1 expects P1, 2 P2, 3 P1, 4 P3, 5 and 6 P1, 7 P3, 8 and 9 P2, 10
        ' to 15 P1, 16 P2, 17 P3, 18 and 19 P2, and 20 to 27 P1.
        If ChoixCours.SelectedIndex = 2 Then
            ' Trace: "1" with P1 ticked sets both markers. The 49 remaining tests in this block
            ' then compare "ok" with a number and fail, and the success block runs.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' The match is on the whole text, so this rule for "2" does not catch "20" to "27",
            ' which expect P1 further down.
            If Tampon2Solution.Text = "2" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "3" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Question 4 breaks the pattern of its neighbours. "4" with P1 ticked is wrong here
            ' and in course index 3, which both expect P3, but it is right in courses 4, 5 and 7.
            If Tampon2Solution.Text = "4" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "5" with P1 ticked is right here and in courses 4, 5 and 7. It is wrong in
            ' course index 3, which expects P3 for 5.
            If Tampon2Solution.Text = "5" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "6" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "7" with P3 ticked is right here. The same click is wrong in course index 3,
            ' where 6 to 10 expect P1.
            If Tampon2Solution.Text = "7" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "8" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "9" with P1 ticked is wrong here, but right in courses 3, 4, 5 and 7, which
            ' all expect P1 for 9.
            If Tampon2Solution.Text = "9" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "12" with P1 ticked fires this run's third test. The tests that follow, up to
            ' "50", all see "ok" and stay false.
            If Tampon2Solution.Text = "10" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "11" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "12" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "13" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "14" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "15" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "16" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "17" with P3 ticked is right here and in course index 3. It is wrong in
            ' courses 4, 5 and 7, which expect P2 for 17.
            If Tampon2Solution.Text = "17" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "18" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "19" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' The eight tests from "20" to "27" all expect P1, which makes this the longest
            ' single-option run in this course.
            If Tampon2Solution.Text = "20" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "21" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "22" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "23" with P1 ticked is right here. Courses 4, 5 and 7 expect P3 for 23, and
            ' course index 3 has no rule for it.
            If Tampon2Solution.Text = "23" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "24" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "25" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "26" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "27" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 28 to 32 expect P3.
            If Tampon2Solution.Text = "28" And P3.Checked = True Then
                ' Trace: "30" with P3 ticked is right here and in courses 4, 5 and 7, which also
                ' expect P3 for 30.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "29" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "30" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "31" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "32" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 33 to 37 expect P2.
            If Tampon2Solution.Text = "33" And P2.Checked = True Then
                ' From 31 to 50, only this block and course index 7 have rules, and they differ:
                ' "33" expects P2 here but P1 there.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "34" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "35" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "36" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "37" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 38 to 42 expect P3.
            If Tampon2Solution.Text = "38" And P3.Checked = True Then
                ' Trace: "40" with P1 ticked is wrong here, because 38 to 42 expect P3. The same
                ' click is right in course index 7, which expects P1 from 31 to 50.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "39" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "40" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "41" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "42" with P3 ticked fires here, and the tests for 43 to 50 then stay false.
            ' In course index 7, "42" expects P1.
            If Tampon2Solution.Text = "42" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 43 to 47 expect P1.
            If Tampon2Solution.Text = "43" And P1.Checked = True Then
                ' Within 31 to 50, questions 43 to 47 are the only numbers where this course and
                ' course index 7 accept the same option, P1.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "44" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "45" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "46" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "47" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 48 to 50 expect P2; any higher number is judged wrong.
            If Tampon2Solution.Text = "48" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "49" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "50" with P2 ticked fires the last rule of this course. In course index 7,
            ' "50" expects P1.
            If Tampon2Solution.Text = "50" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' The outcome handling is the same as for course index 1: stop Timer1, show the
            ' success display and lock the options.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' Courses 1 to 5 never touch score, gains, NbreQuestion, BtnOperation or
                ' BtnReponse. A right answer here is shown but not counted, and the button stays
                ' usable.
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True

            End If

            ' The failure handling is the same as for course index 1, and includes clicks with no
            ' option ticked.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                ' Both markers must differ from "ok" to reach this block. With Tampon1Solution
                ' "ok" and a number still in Tampon2Solution, a non-matching click changes no
                ' display and leaves Timer1 running.
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

        ' Course index 3: questions 1 to 20, with no scoring; any higher number matches nothing
        ' and is judged wrong. Questions 1 to 5 expect P3.
        If ChoixCours.SelectedIndex = 3 Then
            ' Trace: "1" with P3 ticked is right here. Course index 2 and courses 4, 5 and 7 all
            ' expect P1 for 1, so the same click is wrong in each of them.
            If Tampon2Solution.Text = "1" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "2" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "3" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "4" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "5" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 6 to 10 expect P1.
            If Tampon2Solution.Text = "6" And P1.Checked = True Then
                ' Trace: "8" with P1 ticked is right here and in courses 4, 5 and 7. It is wrong
                ' in course index 2, which expects P2 for 8.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "7" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "8" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "9" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "10" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 11 to 15 expect P2.
            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                ' Trace: "13" with P2 ticked is right here and in courses 4, 5 and 7. Course index
                ' 2 expects P1 for 13.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "12" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "13" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "14" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "15" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 16 to 20 expect P3.
            If Tampon2Solution.Text = "16" And P3.Checked = True Then
                ' No other course expects P3 for 16: course index 2 and courses 4, 5 and 7 all
                ' expect P2 for it.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "17" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "18" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "19" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "20" with P3 ticked fires the last rule of this block. For the same number,
            ' course index 2 expects P1 and course index 4 expects P2.
            If Tampon2Solution.Text = "20" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Same success handling as course index 1.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' The success and failure blocks of the five unscored courses are copies of each
                ' other, so a change to the outcome display has to be made in each block.
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True

            End If

            ' Same failure handling as course index 1; a question above 20 also lands here.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

        ' Course index 4: questions 1 to 30 in three runs of ten, with no scoring. Questions 1 to
        ' 10 expect P1.
        If ChoixCours.SelectedIndex = 4 Then
            ' Trace: "3" with P1 ticked fires here. With P3 ticked it fails here, but it would be
            ' right in course index 3, which expects P3 for 1 to 5.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "2" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "3" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "4" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "5" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "6" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "7" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "8" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "9" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Question 10 with P1 ticked is right in every course that has a rule for it: indexes
            ' 2, 3, 4, 5 and 7.
            If Tampon2Solution.Text = "10" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 11 to 20 expect P2.
            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                ' Trace: "15" with P2 ticked is right here and in course index 3. It is wrong in
                ' course index 2, which expects P1 for 15.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "12" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "13" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "14" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "15" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "16" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "17" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "18" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "19" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' The number 20 is judged three ways. Course index 2 expects P1, course index 3
            ' expects P3, and this course, like courses 5 and 7, expects P2.
            If Tampon2Solution.Text = "20" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 21 to 30 expect P3.
            If Tampon2Solution.Text = "21" And P3.Checked = True Then
                ' Trace: "25" with P3 ticked is right here. Course index 2 expects P1 for 25, and
                ' course index 3 has no rule for it.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "22" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "23" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "24" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "25" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "26" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "27" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "28" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "29" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "31" with P1 ticked matches nothing here and fails. In course index 7 the
            ' same click is right and can earn a point.
            If Tampon2Solution.Text = "30" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Same success handling as course index 1.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' Calling Stop on a timer that is already stopped has no further effect. A second
                ' judged click on the same question therefore leaves the timer as the first click
                ' left it.
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True

            End If

            ' Same failure handling as course index 1; a question above 30 also lands here.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

        ' Course index 5 uses exactly the same key as index 4 and as the first 30 questions of
        ' index 7. A change to one of these answers has to be made in all three blocks. Questions
        ' 1 to 10 expect P1.
        If ChoixCours.SelectedIndex = 5 Then
            ' Trace: with ChoixCours at index 5, "1" and P1 set both markers exactly as in course
            ' index 4. The two blocks differ only in the index they test.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "2" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "3" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "4" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "5" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "6" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "7" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "8" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "9" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "10" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 11 to 20 expect P2.
            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "12" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "13" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "14" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "15" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "16" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "17" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "18" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "19" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: "20" with P2 ticked fires here, as it does in courses 4 and 7. The tests for
            ' 21 to 30 that follow then stay false.
            If Tampon2Solution.Text = "20" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 21 to 30 expect P3.
            If Tampon2Solution.Text = "21" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "22" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "23" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "24" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "25" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "26" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "27" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "28" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "29" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' This is the last rule of this course. "30" with P3 ticked is right, while "30" with
            ' P1 or P2 ticked reaches the failure block.
            If Tampon2Solution.Text = "30" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Same success handling as course index 1.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True

            End If

            ' Same failure handling as course index 1; a question above 30 also lands here.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                ' Courses 1 to 5 never show a message box. The only MsgBox calls in this handler
                ' end the scored runs of indexes 7 and 8.
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

        ' Course index 7: scored run over questions 1 to 70. Questions 1 to 30 follow the same key
        ' as indexes 4 and 5, then 31 to 50 expect P1, 51 to 60 P2 and 61 to 70 P3. Questions 1 to
        ' 10 expect P1.
        If ChoixCours.SelectedIndex = 7 Then
            ' Trace: PointTotal 10, NbreQuestion 3, score 2 and "4" with P1 ticked. The rule
            ' fires, the scoring block raises score to 3 and gains reads 3/3, while Timer1 keeps
            ' running.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "2" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "3" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "4" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "5" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "6" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "7" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "8" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "9" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Both markers keep their "ok" across a change of ChoixCours. After a right answer
            ' under index 2, switching to index 7 and clicking again without a new number gives
            ' DejaJuge true, so no point is added.
            If Tampon2Solution.Text = "10" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 11 to 20 expect P2.
            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                ' Trace: "11" with P1 ticked fails this rule and all the others. With NbreQuestion
                ' below PointTotal, the wrong-answer block below shows the failure and locks the
                ' options, and score stays as it was.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "12" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "13" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "14" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "15" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "16" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "17" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "18" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "19" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "20" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 21 to 30 expect P3.
            If Tampon2Solution.Text = "21" And P3.Checked = True Then
                ' Trace: "26" with P3 ticked fires here. The same click in course index 2 would be
                ' wrong, because 20 to 27 expect P1 there.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "22" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "23" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "24" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "25" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "26" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "27" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "28" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "29" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "30" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 31 to 50 expect P1.
            If Tampon2Solution.Text = "31" And P1.Checked = True Then
                ' Trace: "45" with P1 ticked is right here and in course index 2. "35" with P1
                ' ticked is right here but wrong there, because course index 2 expects P2 for 35.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "32" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "33" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "34" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "35" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "36" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "37" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "38" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "39" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "40" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "41" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "42" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "43" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "44" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "45" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "46" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "47" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "48" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "49" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "50" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Questions 51 to 60 expect P2. This is not the same key as courses 1 and 8 for these
            ' numbers.
            If Tampon2Solution.Text = "51" And P2.Checked = True Then
                ' Trace: "58" with P2 ticked can earn a point here. Course indexes 1 and 8 judge
                ' the same click wrong, because they expect P3 for 58.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "52" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "53" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "54" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "55" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "56" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "57" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "58" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "59" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "60" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Questions 61 to 70 expect P3; any higher number matches no rule.
            If Tampon2Solution.Text = "61" And P3.Checked = True Then
                ' Trace: "65" with P3 ticked is right here. It is wrong in course indexes 1 and 8,
                ' which expect P1 for 65.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "62" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "63" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "64" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "65" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "66" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "67" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "68" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "69" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Trace: PointTotal 20, NbreQuestion 20 and "71" in Tampon2Solution. No rule fires and
            ' no point is added, but the end check still closes the run with the message.
            If Tampon2Solution.Text = "70" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Only answers given while NbreQuestion has not passed PointTotal earn a point. Unlike
            ' courses 1 to 5, Timer1 is not stopped on a right answer here. It keeps running from
            ' one question to the next and is stopped only when the last question is reached.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion <= PointTotal And Not DejaJuge Then

                ' The point is added before the end-of-run check below, so a right answer to the
                ' last question is already in the total the message box reports. Example:
                ' PointTotal 20, NbreQuestion 20 and score 14 before the click. A right answer
                ' makes score 15 and the message reads 15 point(s)/20. If this line ran after the
                ' end check, the message would read 14.
                score += 1

                ' gains shows right answers over questions asked so far, for example 4/6 after
                ' four right answers in six questions.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)

                ' A repeated click on a question already judged right has DejaJuge true and skips
                ' this block. Example: a score of 6 before the second click stays 6, not 7.
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True
            End If

            ' The run ends here as soon as NbreQuestion equals PointTotal, whatever the answer and
            ' even with no option ticked. Later clicks cannot reach this handler because
            ' BtnReponse is disabled below.
            If NbreQuestion = PointTotal Then
                ' This block is reached on the last question whether or not a rule fired. Example:
                ' PointTotal 20, NbreQuestion 20, score 14 and a wrong answer. No point is added
                ' above, so gains reads 14/20 and the message reports 14 point(s)/20.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                Choix.Visible = True
                ' Both buttons are disabled, so the score can no longer change after this message.
                BtnOperation.Enabled = False
                ' This end check is the only place in course index 7 that touches BtnOperation or
                ' BtnReponse.
                BtnReponse.Enabled = False
                ' Timer1 is stopped before the message box. A Windows Forms timer keeps ticking
                ' while a modal MsgBox is open, so stopping it afterwards would let ticks run
                ' until the box is closed.
                Timer1.Stop()
                ' Reports score against PointTotal and TempsMis followed by "s", for example "Tu
                ' as 15 point(s)/20 en 143s". PointTotal equals NbreQuestion at this point, so it
                ' matches the gains text.
                MsgBox("Tu as " & CStr(score) & " point(s)/" & CStr(PointTotal) & " en " & CStr(TempsMis) & "s")
                ' These lines run only after the message box is closed. MsgBox is modal, so the
                ' form takes no input while the box is open, even though the options are still
                ' enabled.
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            ElseIf Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion > PointTotal Then
                ' With NbreQuestion above PointTotal, a right answer earns nothing, because the
                ' scoring block required NbreQuestion <= PointTotal. This branch only refreshes
                ' gains and locks the options; ImageTrouver and TexteTrouver keep whatever state
                ' they had.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                Choix.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            End If

            ' With no option ticked, the click is not treated as an answer and the options are
            ' unlocked so one can still be picked. This runs after the end check above, so it also
            ' undoes the locking done there. The failure test further down locks them again when
            ' NbreQuestion has reached PointTotal.
            If P1.Checked = False And P2.Checked = False And P3.Checked = False Then
                ' No rule can fire without an option checked. On this path, both markers are "ok"
                ' only when DejaJuge was true as the click began.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                ' Before the last question, this path changes no outcome display. Whatever
                ' ImageTrouver, ImageRater and their texts showed before the click stays on
                ' screen.
                P1.Enabled = True
                P2.Enabled = True
                P3.Enabled = True
                Choix.Visible = True
            End If

            ' Before the last question, a wrong answer is shown only when an option is actually
            ' ticked. An empty click shows no failure and leaves the options open. A wrong answer
            ' never changes score.
            If (P1.Checked = True Or P2.Checked = True Or P3.Checked = True) And Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And NbreQuestion < PointTotal Then
                ' Trace: PointTotal 10, NbreQuestion 4, score 2 and "12" with P1 ticked. No rule
                ' fires, this block shows the failure and gains reads 2/4.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

            ' This is the same as NbreQuestion >= PointTotal. From the last question on, an answer
            ' that is not right is shown as failed even with no option ticked. The options are
            ' locked again after the unlock above, so the run cannot continue past its end.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And (NbreQuestion = PointTotal Or NbreQuestion > PointTotal) Then
                ' Unlike the wrong-answer block above, this one does not hide ImageTrouver,
                ' TexteTrouver or TempsFini, so they keep the state left by earlier clicks.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                ImageRater.Visible = True
                TexteRater.Visible = True
                Choix.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                ' This block does not stop Timer1 itself. On the last question the end check above
                ' has already stopped it, but past the last question nothing in this handler stops
                ' it.
                P3.Enabled = False
            End If

            ' Every path above that locked all three options ends with this refresh. After such a
            ' click, gains always reads score/NbreQuestion. When the options are left open, the
            ' text comes from the no-choice branch instead.
            If P1.Enabled = False And P2.Enabled = False And P3.Enabled = False Then
                ' Example: NbreQuestion 5 and score 3 with a right answer. The scoring block
                ' already wrote 4/5, and this line writes the same text again.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
            End If
        End If


        ' Course index 8: scored run over questions 51 to 125.
        If ChoixCours.SelectedIndex = 8 Then
            ' This key is identical to course index 1 for questions 51 to 125. An answer changed
            ' in one list has to be changed in the other, or the scored and unscored runs will
            ' judge the same question differently. Questions 51 to 55 expect P2.
            If Tampon2Solution.Text = "51" And P2.Checked = True Then
                ' Trace: PointTotal 30, NbreQuestion 12, score 7 and "51" with P2 ticked. The
                ' markers become "ok", the scoring block makes score 8, and gains reads 8/12.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "52" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "53" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "54" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "55" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 56 to 60 expect P3 here. Trace: "57" with P2 ticked matches nothing, so
            ' before the last question the wrong-answer block shows the failure and score does not
            ' change.
            If Tampon2Solution.Text = "56" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "57" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "58" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "59" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "60" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 61 to 65 expect P1. P3 on any of them earns a point in course index 7 but
            ' is wrong here.
            If Tampon2Solution.Text = "61" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "62" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "63" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "64" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "65" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 66 to 70 expect P2. Trace: "68" with P2 ticked fires here, and every later
            ' test in this block sees "ok" and stays false.
            If Tampon2Solution.Text = "66" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "67" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "68" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "69" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "70" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 71 to 75 expect P3. Course index 7 has no rule for them, so this is the
            ' only scored block that can count them.
            If Tampon2Solution.Text = "71" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "72" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "73" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "74" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "75" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 76 to 80 expect P1. Trace: "80" with P2 ticked matches nothing, because
            ' the next P2 run begins at 81.
            If Tampon2Solution.Text = "76" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "77" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "78" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "79" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "80" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Questions 81 to 85 expect P2 and sit between two P1 runs. P1 on "83" is wrong,
            ' although P1 is right for 80 and for 86.
            If Tampon2Solution.Text = "81" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "82" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "83" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "84" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "85" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 86 to 90 expect P1. Trace: "88" with P1 ticked, NbreQuestion 3, PointTotal
            ' 25 and score 2 makes score 3, and gains reads 3/3.
            If Tampon2Solution.Text = "86" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "87" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "88" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "89" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "90" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Questions 91 to 95 expect P3. Trace: NbreQuestion 30, PointTotal 30 and "93" with P3
            ' ticked. A point is added first, then the end check stops Timer1 and shows the final
            ' message.
            If Tampon2Solution.Text = "91" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "92" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "93" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "94" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "95" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 96 to 100 expect P1; this is the last P1 run before 111 to 115.
            If Tampon2Solution.Text = "96" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "97" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "98" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "99" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "100" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Questions 101 to 105 expect P2, and 106 to 110, which follow, expect P3.
            If Tampon2Solution.Text = "101" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "102" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "103" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "104" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "105" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "106" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "107" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "108" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "109" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "110" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' Questions 111 to 115 expect P1, and 116 to 120, which follow, expect P2.
            If Tampon2Solution.Text = "111" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "112" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "113" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "114" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "115" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "116" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "117" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "118" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "119" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "120" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Questions 121 to 125 expect P3; any higher number matches no rule in this course.
            If Tampon2Solution.Text = "121" And P3.Checked = True Then
                ' Trace: "121" with P3 ticked sets both markers here. The four tests for 122 to
                ' 125 then stay false, and the scoring block decides whether a point is added.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "122" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "123" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "124" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "125" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' The scoring rule is the same as for course index 7. A point is earned only while
            ' NbreQuestion is not above PointTotal, and Timer1 keeps running between questions.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion <= PointTotal And Not DejaJuge Then

                ' DejaJuge and a firing rule exclude each other: a rule needs a number in
                ' Tampon2Solution, while DejaJuge needs "ok" there. So the DejaJuge test only
                ' matters when both markers were already "ok". Example: PointTotal 25,
                ' NbreQuestion 25, score 18 and "125" with P3 ticked make score 19 here, and the
                ' message below reads 19 point(s)/25.
                score += 1

                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True
            End If

            ' The run ends when NbreQuestion equals PointTotal, whatever the answer. This comes
            ' after the point above, so a right last answer is included in the message.
            If NbreQuestion = PointTotal Then
                ' The end test compares NbreQuestion with PointTotal, not the number in
                ' Tampon2Solution. The run can therefore end on any number from 51 to 125, or on
                ' one with no rule at all. With PointTotal 0 and NbreQuestion 0, the very first
                ' click already ends it.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                Choix.Visible = True
                BtnOperation.Enabled = False
                BtnReponse.Enabled = False
                Timer1.Stop()
                MsgBox("Tu as " & CStr(score) & " point(s)/" & CStr(PointTotal) & " en " & CStr(TempsMis) & "s")
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            ElseIf Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion > PointTotal Then
                ' Trace: PointTotal 25, NbreQuestion 26 and a right answer. No point is added, and
                ' this branch only locks the options and writes the unchanged score over 26.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                Choix.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            End If

            ' This runs after the end check and can unlock options that the check locked. The
            ' failure test below locks them again on the last question.
            If P1.Checked = False And P2.Checked = False And P3.Checked = False Then
                ' Trace: no option ticked, with NbreQuestion 9 and PointTotal 25. Gains is
                ' refreshed, the options stay enabled and neither failure block runs, so the click
                ' is not marked wrong.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                P1.Enabled = True
                ' This block needs all three options unchecked, and disabling an option does not
                ' uncheck it. So once a ticked answer has been locked, this handler cannot reopen
                ' the options for that question.
                P2.Enabled = True
                P3.Enabled = True
                Choix.Visible = True
            End If

            ' Before the last question, a wrong answer is shown only when an option is ticked, and
            ' score is left unchanged.
            If (P1.Checked = True Or P2.Checked = True Or P3.Checked = True) And Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And NbreQuestion < PointTotal Then
                ' Trace: "90" with P2 ticked, NbreQuestion 10 and PointTotal 25. No rule fires and
                ' the failure display appears, while score keeps its value and Timer1 keeps
                ' running.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                Choix.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

            ' On or after the last question, an answer that is not right is shown as failed even
            ' with no option ticked.
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And (NbreQuestion = PointTotal Or NbreQuestion > PointTotal) Then
                ' Trace: NbreQuestion 25 of 25 with no option ticked. The end block shows the
                ' message and locks the options, the no-choice block unlocks them, and this block
                ' locks them again with the failure display.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
                ImageRater.Visible = True
                TexteRater.Visible = True
                Choix.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            End If

            ' Same closing refresh of gains as course index 7.
            If P1.Enabled = False And P2.Enabled = False And P3.Enabled = False Then
                ' After any click that leaves all three options locked, gains is written from
                ' score and NbreQuestion as they stand, which are the same values the blocks above
                ' used.
                gains.Text = CStr(score) & "/" & CStr(NbreQuestion)
            End If
        End If

    End Sub

End Class
