Partial Public Class FAutoEcole
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a click on BtnReponse by judging the checked choice for the current question of the
    ''' course picked in ChoixCours. Tampon2Solution carries the question number as text. Each
    ''' course block compares it against its own fixed key, and a match turns both Tampon1Solution
    ''' and Tampon2Solution into "ok". The blocks are separate If statements keyed on SelectedIndex,
    ''' so only the block for the current course runs. Any other index, such as 0, 6 or -1, has no
    ''' block, so a click then changes nothing. Only courses 7 and 8 keep a running score; the
    ''' others just show right or wrong.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' True when this question was already judged right before this click.
        Dim DejaJuge As Boolean = (Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok")

        '---------------------------------------------------------------------------------------------------------------

        '------------------------------------------ BONUSMALUS------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------

        If ChoixCours.SelectedIndex = 1 Then 'porsche

            ' Key for this course, by question number: 51–55 P2, 56–60 P3, 61–65 P1, 66–70 P2,
            ' 71–75 P3, 76–80 P1, 81–85 P2, 86–90 P1, 91–95 P3, 96–100 P1, 101–105 P2, 106–110 P3,
            ' 111–115 P1, 116–120 P2, 121–125 P3, 126–145 P1, 146–155 P2, 156–165 P3. There is no
            ' entry below 51 or above 165, so such a number can only end in the failure branch.
            ' Numbers are matched as exact text, so "051" or "51 " would not match "51".
            If Tampon2Solution.Text = "51" And P2.Checked = True Then
                ' Worked case: Tampon2Solution "51" with P2 checked sets both boxes here. Every
                ' later test then compares "ok" with a number and fails, and the block ends in the
                ' success branch. With P1 checked instead, no test in the block matches and the
                ' failure branch runs.
                Tampon1Solution.Text = "ok"
                ' Replacing the number with "ok" leaves nothing for any later test in this block
                ' to match, because none of them compares against "ok". At most one test fires per
                ' click, and the order of the tests does not change the result. The question
                ' number is no longer held in Tampon2Solution once the answer has been judged.
                Tampon2Solution.Text = "ok"
            End If

            ' Question 52, like the rest of 51 to 55, takes P2 in this block and in the blocks for
            ' SelectedIndex 7 and 8 alike.
            If Tampon2Solution.Text = "52" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            ' Each test reads the Checked state of one choice at the moment of the click. Only the
            ' state when BtnReponse is pressed counts, not any earlier pick.
            If Tampon2Solution.Text = "53" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            ' With P3 checked on question 54 this test fails. No other test in the block names 54,
            ' so the click is judged wrong.
            If Tampon2Solution.Text = "54" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' A test for a new number can go anywhere in this block without changing the result
            ' for the others, as long as it writes both boxes the way these do.
            If Tampon2Solution.Text = "55" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            ' From 56 the keyed choice moves to P3. The block for SelectedIndex 8 repeats this
            ' table for 51–125, so a changed answer here must also be changed there.
            If Tampon2Solution.Text = "56" And P3.Checked = True Then
                ' Worked case: question 56 with P2 checked, the answer that the block for
                ' SelectedIndex 7 accepts, fails here and shows the failure image and text.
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

            '----------------------------------------1------------------------------
            '--------------------------------------------------------------------------




            If Tampon2Solution.Text = "61" And P1.Checked = True Then
                ' Here 61 to 65 take P1, as in the block for SelectedIndex 8. The block for
                ' SelectedIndex 7 gives the same numbers P3.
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



            ' 66 to 70 return to P2, while the block for SelectedIndex 7 gives these numbers P3.
            ' One question number can thus be right in one course and wrong in the other for the
            ' same choice.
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


            ' 71 to 75 take P3. The block for SelectedIndex 7 has no entry above 70, so from here
            ' on only this block and the one for SelectedIndex 8 can match a number.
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
            '--------------------------------------------1-------------------------------------
            '-----------------------------------------------------------------------------------

            If Tampon2Solution.Text = "76" And P1.Checked = True Then
                ' Worked case: question 78 with P1 checked matches here. With P3 checked, the
                ' choice that 71 to 75 take, it fails, because every number has exactly one test
                ' in this block.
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

            ' No test depends on another. Reordering these If statements, or chaining them with
            ' ElseIf, would leave every result as it is.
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

            ' 86 to 90 take P1, the same choice as 76 to 80 but not as 81 to 85 between them.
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

            '-----------------------------------------------------------------------------
            'S'EN AOUT

            If Tampon2Solution.Text = "91" And P3.Checked = True Then
                ' Question 93 with P3 checked sets both boxes here. The success branch at the end
                ' of the block then stops Timer1 and sets Enabled to False on P1, P2 and P3.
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
            '-------------------------------AOUT 6
            '-------------------------------------------------------

            If Tampon2Solution.Text = "96" And P1.Checked = True Then
                ' From 100 on, the numbers have three digits. Each test compares the whole text,
                ' so "100" never matches a test written for "10".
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
            '----------------------------------------juillet 9------------------------------------
            ' ------------------------------------------------------------------------------------
            If Tampon2Solution.Text = "101" And P2.Checked = True Then
                ' 101 to 105 take P2, as they do in the block for SelectedIndex 8.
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

            '---------------------------------------------------JUILLET 10--------------------------------------------
            ' ------------------------------------------------------------------------------------

            If Tampon2Solution.Text = "106" And P3.Checked = True Then
                ' A wrong answer here, for example P1 on 108, leaves Tampon2Solution at "108"
                ' after the click, since only a matching test replaces the number.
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
            '--------------------------------JUILLET------------------------------------
            '--------------------------------------------------

            If Tampon2Solution.Text = "111" And P1.Checked = True Then
                ' After a wrong answer the failure branch sets Enabled to False on P1, P2 and P3
                ' and leaves Tampon2Solution at its number. Another click on question 111 to 115
                ' with the same Checked states is therefore judged the same way again.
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
            '--------------------------------juilet12---------------------------------------
            ' ------------------------------------------------------------------------------

            If Tampon2Solution.Text = "116" And P2.Checked = True Then
                ' No block for SelectedIndex 1 to 5 disables BtnReponse. In this course repeated
                ' clicks are possible, and each one reruns every test in the block.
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

            '--------------------------------------------juiliet13---------------------------------------------
            ' ------------------------------------------------------------------------------------

            If Tampon2Solution.Text = "121" And P3.Checked = True Then
                ' 121 to 125 are the last numbers this block shares with the block for
                ' SelectedIndex 8. The tests from 126 on exist only here.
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


            '-------------------------------------SEPTEMBRE-------------------------------
            '-------------------------------------------------------------------------------

            If Tampon2Solution.Text = "126" And P1.Checked = True Then
                ' Runs of five start at 51, 56, 61 and so on. The keyed choice changes at every
                ' start up to 126, then stays P1 through 145, P2 through 155 and P3 through 165.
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
            '--------------------------------------------1'14------------------------------------------
            ' -----------------------------------------------------------------------------------------

            If Tampon2Solution.Text = "131" And P1.Checked = True Then
                ' The block holds one test for each number from 51 to 165, 115 in all, and every
                ' click evaluates each of them.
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

            '--------------------------septembre15---------------------------------
            '--------------------------------------------------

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


            If Tampon2Solution.Text = "140" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            '----------------------octobre 16--------------------------------
            '--------------------------------------------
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


            ' From 146 to 155 the key is P2, then P3 from 156 to the end of the table at 165.
            If Tampon2Solution.Text = "146" And P2.Checked = True Then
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

            '----------------------octobre---------
            ' --------------------------------------
            If Tampon2Solution.Text = "151" And P2.Checked = True Then
                ' Numbers 126 to 165 appear in no other block of this method. Changing the answer
                ' to one of these questions means editing only its test here.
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
            '------------------------------------
            '1er novembre
            '-------------------------------
            ' ---------------------------------------------
            If Tampon2Solution.Text = "156" And P3.Checked = True Then
                ' Numbers are tested one by one, with no range comparison. A question numbered 166
                ' would need its own test to be judged right.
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

            '-----------------------------------
            '2nd novembre
            '-------------------------------
            ' ---------------------------------------------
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


            ' Reached after every test above. Both boxes read "ok" only if a test matched on this
            ' click, or if they already read "ok" when the click came. In that second case this
            ' branch runs whatever choice is checked, because it does not look at P1, P2 or P3.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' In this course the timer is stopped on every judged answer, right or wrong.
                Timer1.Stop()
                ' Neither result branch changes the two boxes. After a right answer they still
                ' read "ok", so DejaJuge is true at the start of the next click.
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ' Clears a failure image and text left showing by an earlier wrong answer.
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Locking the three choices keeps the answer from being changed after it has been
                ' judged.
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                ' Both result branches make Choix visible, so it shows after every judged click in
                ' this course.
                Choix.Visible = True
            End If

            ' Runs when no test matched: a wrong choice, no choice checked at all, or a question
            ' number this block has no entry for, such as "3" or empty text. The two boxes are
            ' always written as a pair above. So this test and the one before it never both pass,
            ' and one of them passes unless exactly one box holds "ok".
            If Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" Then
                ' Worked case: Tampon1Solution already reads "ok" while Tampon2Solution holds "70"
                ' and P1 is checked. No test matches, and this test and the one above both fail,
                ' so the click neither stops Timer1 nor changes the display.
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True
                ' Clears a success image and text left showing by an earlier right answer.
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                ' TempsFini is hidden in both branches, so any judged click clears it if it was
                ' showing.
                TempsFini.Visible = False

            End If

        End If

        '---------------------------------------------------------------------------------------------------------------

        '------------------------------------------RESEAU CISCO-----------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------

        If ChoixCours.SelectedIndex = 2 Then
            ' Key for this course: 1 P1, 2 P2, 3 P1, 4 P3, 5 and 6 P1, 7 P3, 8 and 9 P2, 10–15 P1,
            ' 16 P2, 17 P3, 18 and 19 P2, 20–27 P1, 28–32 P3, 33–37 P2, 38–42 P3, 43–47 P1, 48–50
            ' P2. No number outside 1–50 can match.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                ' Numbers here start at 1, so the same text "1" is judged against a different key
                ' in each course. Only ChoixCours decides which key applies.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            ' Worked case: "2" with P2 checked is right here. For the same number, the block for
            ' SelectedIndex 3 wants P3 and the blocks for SelectedIndex 4, 5 and 7 want P1.
            If Tampon2Solution.Text = "2" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            ' From 1 to 9 this key often changes choice between neighbouring questions. The other
            ' courses keep one choice for five or ten questions in a row.
            If Tampon2Solution.Text = "3" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            ' 4 takes P3 here and in the block for SelectedIndex 3, but P1 in the blocks for
            ' SelectedIndex 4, 5 and 7.
            If Tampon2Solution.Text = "4" And P3.Checked = True Then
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


            If Tampon2Solution.Text = "7" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            ' 8 and 9 take P2. 8 with P1 checked fails here, though the blocks for SelectedIndex
            ' 3, 4, 5 and 7 would accept it.
            If Tampon2Solution.Text = "8" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            If Tampon2Solution.Text = "9" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            '--------------------------------------------------
            '--------------------------------------------------

            If Tampon2Solution.Text = "10" And P1.Checked = True Then
                ' 10 to 15 take P1. In the block for SelectedIndex 3, 11 to 15 take P2, so of
                ' these six only 10 is judged alike in both.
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

            ' 14 with P2 checked fails here. The blocks for SelectedIndex 3, 4, 5 and 7 accept it,
            ' since all of them give 11 to 15 P2.
            If Tampon2Solution.Text = "14" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            If Tampon2Solution.Text = "15" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            '----------------------------------------------------------
            ' --------------------------------------------------------------

            If Tampon2Solution.Text = "16" And P2.Checked = True Then
                ' 16 takes P2 and 17 takes P3. The block for SelectedIndex 3 gives both P3.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            If Tampon2Solution.Text = "17" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            ' 18 and 19 take P2, matching the blocks for SelectedIndex 4, 5 and 7 at these
            ' numbers.
            If Tampon2Solution.Text = "18" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "19" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            '--------------------------------------------------------------

            If Tampon2Solution.Text = "20" And P1.Checked = True Then
                ' 20 to 27 take P1. The blocks for SelectedIndex 4 and 5 give 20 P2 and 21 to 27
                ' P3.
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


            If Tampon2Solution.Text = "23" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "24" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If



            '----------------------------------------------------------
            '----------------------------------------------------------
            If Tampon2Solution.Text = "25" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            '---------------------------------------------------------
            '-----------------------------------------------------


            If Tampon2Solution.Text = "26" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "27" And P1.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            '--------------------------------------------------

            If Tampon2Solution.Text = "28" And P3.Checked = True Then
                ' 28 to 32 take P3. 28 to 30 also take P3 in the blocks for SelectedIndex 4, 5 and
                ' 7, while 31 and 32 take P1 in the block for SelectedIndex 7.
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
            '32--------------------------------
            '1 août----------------------------
            If Tampon2Solution.Text = "33" And P2.Checked = True Then
                ' 33 to 37 take P2, where the block for SelectedIndex 7 gives P1.
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If


            If Tampon2Solution.Text = "34" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            '-----------------------------
            '---------2 août----------------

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

            '-----------AOUT 6 ----------------------


            If Tampon2Solution.Text = "38" And P3.Checked = True Then
                ' 38 to 42 take P3. The block for SelectedIndex 7 gives them P1.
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

            If Tampon2Solution.Text = "42" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            '-----------------aout7
            '---------------------------------------------------

            If Tampon2Solution.Text = "43" And P1.Checked = True Then
                ' 43 to 47 take P1. This is the only run between 31 and 50 where this block and
                ' the block for SelectedIndex 7 agree.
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

            ' 48 to 50 take P2 and end this table. "51" can never match here, though it has a test
            ' in the blocks for SelectedIndex 1, 7 and 8.
            If Tampon2Solution.Text = "48" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "49" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            If Tampon2Solution.Text = "50" And P2.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            '---------------------------------------------
            '----------------------------
            '-------------------------------
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' The result handling is the same as in the block for SelectedIndex 1 and is
                ' copied into each course. A change to how a right or wrong answer is shown has to
                ' be repeated in every block.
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

            ' As in the first course, this fires for a wrong choice, no choice, or a number with
            ' no entry in this course's key.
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

        '---------------------------------------------------------------------------------------------------------------

        '------------------------------------------JEUX-----------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------

        If ChoixCours.SelectedIndex = 3 Then 'jeux
            ' Key for this course: 1–5 P3, 6–10 P1, 11–15 P2, 16–20 P3. Numbers are local to each
            ' course: "1" takes P3 here but P1 in the block for SelectedIndex 2.
            If Tampon2Solution.Text = "1" And P3.Checked = True Then
                ' Worked case: "3" with P3 checked matches here. The same click fails in the block
                ' for SelectedIndex 2, where 3 takes P1.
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

            ' 6 to 10 take P1, the same choice the blocks for SelectedIndex 4, 5 and 7 give these
            ' numbers.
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

            '--------------------------------------------------
            '--------------------------------------------------

            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                ' 11 to 15 take P2, which also agrees with the blocks for SelectedIndex 4, 5 and
                ' 7.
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

            '----------------------------------------------------------
            ' --------------------------------------------------------------

            If Tampon2Solution.Text = "16" And P3.Checked = True Then
                ' 16 to 20 take P3, where the blocks for SelectedIndex 4, 5 and 7 give P2. "20"
                ' ends this table.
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
            If Tampon2Solution.Text = "20" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If

            '-------------------------------------------------------------
            ' ------------------------------------------------------------

            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' The twenty tests above cover each number from 1 to 20 once, so each number in
                ' that range is right for exactly one choice.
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

            ' Numbers above 20 have no entry in this course, so they always land here.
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

        '---------------------------------------------------------------------------------------------------------------

        '------------------------------------------CULTURE-----------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------

        If ChoixCours.SelectedIndex = 4 Then 'culture
            ' Key for this course: 1–10 P1, 11–20 P2, 21–30 P3. The block for SelectedIndex 5 and
            ' the first thirty questions of SelectedIndex 7 use the same table as separate copies.
            ' An answer changed in one of them is not changed in the others.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                ' Worked case: "1" with P1 checked matches here. With P3 checked, the answer the
                ' block for SelectedIndex 3 accepts, it fails and the failure branch runs.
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

            '--------------------------------------------------
            '--------------------------------------------------

            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                ' 11 to 15 take P2 here and in the block for SelectedIndex 3 alike.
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

            '----------------------------------------------------------
            ' --------------------------------------------------------------

            If Tampon2Solution.Text = "16" And P2.Checked = True Then
                ' 16 to 20 take P2 here but P3 in the block for SelectedIndex 3.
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

            '-------------------------------------------------------------
            ' ------------------------------------------------------------

            If Tampon2Solution.Text = "21" And P3.Checked = True Then
                ' 21 to 30 take P3. The block for SelectedIndex 2 gives 21 to 27 P1 instead.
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
            '---------------------------------------------------------
            ' ----------------------------
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' Unlike the blocks for SelectedIndex 7 and 8, a right answer here adds no point
                ' and writes nothing to gains.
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

            ' Numbers above 30 have no entry in this course, so they always land here.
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

        '---------------------------------------------------------------------------------------------------------------

        '---------------------------------------------------------------------------------------------------------------

        If ChoixCours.SelectedIndex = 5 Then
            ' Same key as SelectedIndex 4: 1–10 P1, 11–20 P2, 21–30 P3, with no entry beyond 30.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                ' Apart from the SelectedIndex value, this block holds the same tests and result
                ' handling as the one for SelectedIndex 4, so every question is judged alike in
                ' both.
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

            '--------------------------------------------------
            '--------------------------------------------------

            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                ' Worked case: "15" with P2 checked matches here and in the block for
                ' SelectedIndex 4. With P1 checked it fails in both.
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

            '----------------------------------------------------------
            ' --------------------------------------------------------------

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

            '-------------------------------------------------------------
            ' ------------------------------------------------------------

            If Tampon2Solution.Text = "21" And P3.Checked = True Then
                ' Question 25 with P3 checked matches here. The block for SelectedIndex 2 wants P1
                ' for 25.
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
            '---------------------------------------------------------
            ' ----------------------------
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" Then
                ' Timer1 stops on every judged click in the blocks for SelectedIndex 1 to 5. Only
                ' the two scored blocks below keep it running between questions.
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

            ' A number such as "31" always ends here, though the block for SelectedIndex 7 accepts
            ' 31 with P1.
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

        '---------------------------------------------------------------------------------------------------------------

        '------------------------------------------5 jours pour vivre 4-----------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------

        If ChoixCours.SelectedIndex = 7 Then '5 jours pour vivre
            ' Key for this scored course: 1–10 P1, 11–20 P2, 21–30 P3, 31–50 P1, 51–60 P2, 61–70
            ' P3. The first thirty match the tables for SelectedIndex 4 and 5. However, 56–60 take
            ' P2 here while the block for SelectedIndex 1 gives them P3, so tables cannot be
            ' shared by number across courses.
            If Tampon2Solution.Text = "1" And P1.Checked = True Then
                ' Worked case: "1" with P1 checked matches. If NbreQuestion is at most PointTotal
                ' and the question was not judged right before, the scoring branch after the last
                ' test adds one point.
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

            '--------------------------------------------------
            '--------------------------------------------------

            If Tampon2Solution.Text = "11" And P2.Checked = True Then
                ' A wrong choice on 12 leaves Tampon2Solution at "12". With NbreQuestion below
                ' PointTotal, the wrong-answer branch further down marks it and adds no point.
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

            '----------------------------------------------------------
            ' --------------------------------------------------------------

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

            '-------------------------------------------------------------
            ' ------------------------------------------------------------

            If Tampon2Solution.Text = "21" And P3.Checked = True Then
                ' These tests only set the two boxes. Whether a match earns a point is decided
                ' after the last test, from NbreQuestion, PointTotal and DejaJuge.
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

            ' 31 to 50 take P1: twenty questions in a row with one choice, the longest run in this
            ' block.
            If Tampon2Solution.Text = "31" And P1.Checked = True Then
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
            ' 40 takes P1 here, while the block for SelectedIndex 2 gives 40 P3, so P2 is wrong
            ' for 40 in both courses.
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

            ' 51 to 55 take P2 here, as in the blocks for SelectedIndex 1 and 8. From 56 on, this
            ' block and theirs differ.
            If Tampon2Solution.Text = "51" And P2.Checked = True Then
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

            '----------------------------------------------------------
            'SEPTEMBRE 17----------------------------------------------

            If Tampon2Solution.Text = "61" And P3.Checked = True Then
                ' 61 to 70 take P3 and end this table. The blocks for SelectedIndex 1 and 8 give
                ' 61 to 65 P1 and 66 to 70 P2.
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


            ' 70 is the highest number this block can match. A larger one can only be judged wrong
            ' here.
            If Tampon2Solution.Text = "70" And P3.Checked = True Then
                Tampon1Solution.Text = "ok"
                Tampon2Solution.Text = "ok"
            End If
            '---------------------------------------------------------
            '---------------------------------------------------------


            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion <= PointTotal And Not DejaJuge Then
                ' A point is added only for a match while NbreQuestion is at most PointTotal, so
                ' the last question still counts. It is added once per question: a further click
                ' that finds both boxes already at "ok" adds nothing, and score is never lowered or
                ' reset in this method.
                ' This step comes before the end-of-quiz check below, so the final message already
                ' includes the last question's point.
                score = score + 1
                ' The count is score over NbreQuestion, the questions reached so far, not over
                ' PointTotal: 4 right after 6 questions shows "4/6".
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                ' This branch also needs Not DejaJuge, so a second click on a question already
                ' judged right changes no image. With NbreQuestion below PointTotal and a choice
                ' still checked, only the count refresh at the end of the block runs.
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' A judged answer in this course does not stop Timer1, so the clock runs on
                ' between questions.
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                Choix.Visible = True
            End If


            ' Fires when NbreQuestion equals PointTotal whether the last answer was right, wrong
            ' or missing, so the run ends on that click in every case.
            If NbreQuestion = PointTotal Then
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                Choix.Visible = True
                BtnOperation.Enabled = False
                ' With BtnReponse disabled this handler cannot run again, so score cannot grow
                ' past the count shown in the final message.
                BtnReponse.Enabled = False
                ' This is the only place where this course stops Timer1.
                Timer1.Stop()

                ' MsgBox is modal, so the lines after it run only once the box is closed. With
                ' score 7, PointTotal 10 and TempsMis 42 the text reads "Tu as 7 point(s)/10 en
                ' 42s". On a right last answer the success image is already set before the box
                ' appears. On a wrong one the failure image is only set further down, after the
                ' box is closed.
                MsgBox("Tu as " & score.ToString & " point(s)/" & PointTotal.ToString & " en " & TempsMis.ToString & "s")
                ' The choices are locked after the message closes. A right last answer was already
                ' locked by the scoring branch, and a wrong or missing one is locked here before
                ' the later branches run.
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            End If

            ' Once NbreQuestion is past PointTotal, a right answer still locks the choices and
            ' refreshes the count, but adds no point and changes no image.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion > PointTotal Then
                ' This method reads NbreQuestion and PointTotal but never assigns either. This
                ' test needs NbreQuestion above PointTotal, so it never runs on the same click as
                ' the end-of-quiz block.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                Choix.Visible = True

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

            End If

            ' With nothing checked, the choices are unlocked again instead of being counted as
            ' wrong, so the user can pick one and click again. When the last click had no choice,
            ' this also undoes the lock set by the end-of-quiz block above.
            If P1.Checked = False And P2.Checked = False And P3.Checked = False Then
                ' Worked case: NbreQuestion 4, PointTotal 10, nothing checked. No test matches and
                ' the scoring and end blocks are skipped, so this block unlocks the choices. The
                ' two wrong-answer blocks below need a checked choice or NbreQuestion at least
                ' PointTotal, so they skip. Timer1 keeps running, and only the count and Choix
                ' change.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                P1.Enabled = True
                P2.Enabled = True
                P3.Enabled = True
                Choix.Visible = True
            End If

            ' A wrong answer before the last question. It needs a checked choice, so a click with
            ' nothing checked is not marked wrong while NbreQuestion is below PointTotal.
            If ((P1.Checked = True Or P2.Checked = True Or P3.Checked = True) And (Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And NbreQuestion < PointTotal)) Then
                ' Worked case: NbreQuestion 4, PointTotal 10, P2 checked on "4", whose key is P1.
                ' Nothing matches, so this block shows the failure image and locks the choices.
                ' Score stays the same and Timer1 keeps running.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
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

            ' Covers a wrong or missing answer once NbreQuestion has reached PointTotal. It does
            ' not look at the choices, so it relocks them after the unlock above when the last
            ' click had no choice. If it ran before that step, the choices would be left enabled
            ' with BtnReponse already off.
            If (Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And (NbreQuestion = PointTotal Or NbreQuestion > PointTotal)) Then
                ' Several blocks write gains on one click. Score does not change after the scoring
                ' branch, so every write gives the same text.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                ImageRater.Visible = True
                TexteRater.Visible = True
                Choix.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            End If

            ' Whichever branch locked the three choices, including a lock left from an earlier
            ' click, the count is rewritten from the current score and NbreQuestion.
            If P1.Enabled = False And P2.Enabled = False And P3.Enabled = False Then
                ' When nothing is checked before the last question, the choices stay enabled and
                ' this refresh is skipped. The unlock block has already written the count.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
            End If

        End If

        '---------------------------------------------------------------------------------------------------------------

        '------------------------------------------SEPTEMBRE 17 juillet----------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------

        If ChoixCours.SelectedIndex = 8 Then 'porsche

            ' Same key as SelectedIndex 1 for 51–125, without that block's 126–165. Any number
            ' outside 51–125 can only end as a wrong answer here.
            If Tampon2Solution.Text = "51" And P2.Checked = True Then
                ' Worked case: "51" with P2 checked matches, as in the block for SelectedIndex 1.
                ' Here the match then passes through the scoring branch and can add a point.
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

            '----------------------------------------1------------------------------
            '--------------------------------------------------------------------------




            If Tampon2Solution.Text = "61" And P1.Checked = True Then
                ' 61 to 65 take P1. "61" with P3 checked, the answer the block for SelectedIndex 7
                ' accepts, is wrong here.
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



            ' This block and the one for SelectedIndex 7 share the numbers 51 to 70 but agree only
            ' on 51 to 55.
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


            ' From 71 on, this is the only scored block with tests, so numbers above 70 can earn a
            ' point only in this course.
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
            '--------------------------------------------1-------------------------------------
            '-----------------------------------------------------------------------------------

            If Tampon2Solution.Text = "76" And P1.Checked = True Then
                ' Worked case: "77" with P1 checked, NbreQuestion 3, PointTotal 5 and no earlier
                ' right judgement. Both boxes become "ok", and score rises by one in the scoring
                ' branch.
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

            '-----------------------------------------------------------------------------
            'S'EN AOUT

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
            '-------------------------------AOUT 6
            '-------------------------------------------------------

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
            '----------------------------------------juillet 9------------------------------------
            ' ------------------------------------------------------------------------------------
            If Tampon2Solution.Text = "101" And P2.Checked = True Then
                ' A wrong answer before the last question leaves Tampon2Solution at its number and
                ' P1, P2 and P3 disabled. BtnReponse stays enabled, so another click with the same
                ' Checked states is judged the same way again.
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

            '---------------------------------------------------JUILLET 10--------------------------------------------
            ' ------------------------------------------------------------------------------------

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
            '--------------------------------JUILLET------------------------------------
            '--------------------------------------------------

            If Tampon2Solution.Text = "111" And P1.Checked = True Then
                ' With NbreQuestion above PointTotal, a match on 111 to 115 only locks the choices
                ' and refreshes the count, without adding a point.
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
            '--------------------------------juilet12---------------------------------------
            ' ------------------------------------------------------------------------------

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

            '--------------------------------------------juiliet13---------------------------------------------
            ' ------------------------------------------------------------------------------------

            If Tampon2Solution.Text = "121" And P3.Checked = True Then
                ' 121 to 125 end this table. "126" with any choice can only be wrong here, though
                ' the block for SelectedIndex 1 accepts it with P1.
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


            ' The scoring and end-of-quiz handling below repeat the block for SelectedIndex 7 line
            ' for line. The same order rules apply, and a change to one must be made in both. Here
            ' too the point comes before the end check, so the final message includes the last
            ' question.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion <= PointTotal And Not DejaJuge Then
                ' Worked case: score 2, NbreQuestion 3, PointTotal 5, a right answer on a fresh
                ' question. Score becomes 3 and gains reads "3/3".
                score = score + 1
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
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


            ' Ends the run on the last question whatever the answer, and disables BtnReponse so no
            ' further point can be added.
            If NbreQuestion = PointTotal Then
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                Choix.Visible = True
                BtnOperation.Enabled = False
                BtnReponse.Enabled = False
                Timer1.Stop()

                ' A run with no right answers still gets the message, for example "Tu as 0
                ' point(s)/15 en 90s".
                MsgBox("Tu as " & score.ToString & " point(s)/" & PointTotal.ToString & " en " & TempsMis.ToString & "s")
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            End If

            ' Past PointTotal a right answer locks the choices but adds no point.
            If Tampon1Solution.Text = "ok" And Tampon2Solution.Text = "ok" And NbreQuestion > PointTotal Then
                ' As in the block for SelectedIndex 7, this test and the end-of-quiz test cannot
                ' both pass on one click. One needs equality, the other NbreQuestion above
                ' PointTotal.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                Choix.Visible = True

                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

            End If

            ' No choice checked: the choices are unlocked and the click is not counted against the
            ' question before the last one.
            If P1.Checked = False And P2.Checked = False And P3.Checked = False Then
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                P1.Enabled = True
                P2.Enabled = True
                P3.Enabled = True
                Choix.Visible = True
            End If

            ' Marks a wrong answer only when a choice is checked and the last question has not
            ' been reached.
            If ((P1.Checked = True Or P2.Checked = True Or P3.Checked = True) And (Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And NbreQuestion < PointTotal)) Then
                ' Worked case: NbreQuestion 2, PointTotal 5, P1 checked on "60", whose key here is
                ' P3. The failure image shows and the choices lock, while score stays the same and
                ' Timer1 is not stopped.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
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

            ' Must stay after the unlock above so a choiceless click on the last question still
            ' leaves the choices locked.
            If (Tampon1Solution.Text <> "ok" And Tampon2Solution.Text <> "ok" And (NbreQuestion = PointTotal Or NbreQuestion > PointTotal)) Then
                ' Worked case: NbreQuestion 5, PointTotal 5, nothing checked on "125". The end
                ' block shows the message and locks the choices, the unlock block enables them,
                ' and this block locks them again with the failure image shown.
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
                ImageRater.Visible = True
                TexteRater.Visible = True
                Choix.Visible = True
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
            End If

            ' Refreshes the count whenever the choices end up locked, whichever branch locked
            ' them.
            If P1.Enabled = False And P2.Enabled = False And P3.Enabled = False Then
                gains.Text = score.ToString & "/" & NbreQuestion.ToString
            End If

        End If

    End Sub

End Class
