''' <summary>
''' A dialog that builds a dot-delimited string from the captions of ticked checkboxes and passes
''' that string to a classListGeter.ListGeter dialog. The boxes chkPref1 to chkPref47 fall into
''' seven groups, and each group has a chkArea box that ticks or unticks all of its members. Each
''' member's CheckedChanged handler adds its caption to GetPrefList or removes it, and a direct
''' click on a member unticks its group's area box. OK works in two stages: the first press runs
''' ListGeter and relabels the button, and the second press closes the dialog with an OK result.
''' </summary>
Public Class DialogListAdd

    ''' <summary>
    ''' Holds each ticked caption wrapped in dots, in the order ticked. For example, ticking boxes
    ''' captioned A then B gives ".A..B.", and unticking A leaves ".B.". It is empty when nothing is
    ''' ticked. If two boxes shared a caption, unticking either one would remove both entries.
    ''' </summary>
    Dim GetPrefList As String = ""
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Any runtime error in this handler is skipped, so the button is still relabeled even if
        ' the ListGeter run fails.
        On Error Resume Next

        ' The button caption doubles as the stage flag: "開始" means the list run has not happened
        ' yet.
        If OK_Button.Text = "開始" Then
            Dim getlist As classListGeter.ListGeter = New classListGeter.ListGeter
            ' Passes the string exactly as it stands when OK is pressed, so boxes changed after
            ' this point do not reach this run.
            getlist.GetPrefList = GetPrefList
            getlist.SirentFlg = False
            ' ShowDialog is modal, so the relabel below happens only after ListGeter closes.
            getlist.ShowDialog()
            ' After the relabel, the next press takes the Else branch and closes the dialog.
            OK_Button.Text = "閉じる"
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel closes the dialog with a Cancel result whether or not the list run has already
        ' happened.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogListAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub chkPref4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref4.CheckedChanged

    End Sub

    ''' <summary>
    ''' CheckBox raises CheckedChanged before Click, so the caption is already added or removed by
    ''' the time this runs. If the area box was ticked, unticking it here fires
    ''' chkArea1_CheckedChanged, which then unticks all seven boxes in this group.
    ''' </summary>
    Private Sub chkPref1_Clicked(sender As Object, e As EventArgs) Handles chkPref7.Click, chkPref6.Click, chkPref5.Click, chkPref4.Click, chkPref3.Click, chkPref2.Click, chkPref1.Click
        chkArea1.Checked = False
    End Sub
    'チェックを見てポインタを処理
    Private Sub chkPref1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref7.CheckedChanged, chkPref6.CheckedChanged, chkPref5.CheckedChanged, chkPref4.CheckedChanged, chkPref3.CheckedChanged, chkPref2.CheckedChanged, chkPref1.CheckedChanged
        ' sender is typed Object, so .checked and .text are late-bound, which compiles only with
        ' Option Strict Off.
        If sender.checked = True Then
            ' A box captioned X turns "" into ".X.". Entries do not duplicate, because
            ' CheckedChanged fires only on a real state change.
            GetPrefList &= "." & sender.text & "."

        Else
            ' The surrounding dots make the match exact per caption, so removing ".A." leaves
            ' ".AB." untouched.
            GetPrefList = GetPrefList.Replace("." & sender.text & ".", "")
        End If
    End Sub

    Private Sub chkPref8_Clicked(sender As Object, e As EventArgs) Handles chkPref8.Click, chkPref9.Click, chkPref10.Click, chkPref11.Click, chkPref12.Click, chkPref13.Click, chkPref14.Click
        ' Same behaviour as the group-one click handler, for chkPref8 to chkPref14 and chkArea2.
        chkArea2.Checked = False
    End Sub
    'チェックを見てポインタを処理
    Private Sub chkPref8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref8.CheckedChanged, chkPref9.CheckedChanged, chkPref10.CheckedChanged, chkPref11.CheckedChanged, chkPref12.CheckedChanged, chkPref13.CheckedChanged, chkPref14.CheckedChanged
        ' Same add/remove logic as the group-one handler, for chkPref8 to chkPref14.
        If sender.checked = True Then
            GetPrefList &= "." & sender.text & "."

        Else
            GetPrefList = GetPrefList.Replace("." & sender.text & ".", "")
        End If
    End Sub

    Private Sub chkPref15_Clicked(sender As Object, e As EventArgs) Handles chkPref23.Click, chkPref22.Click, chkPref21.Click, chkPref20.Click, chkPref19.Click, chkPref18.Click, chkPref17.Click, chkPref16.Click, chkPref15.Click
        ' Group three covers chkPref15 to chkPref23 and unticks chkArea3.
        chkArea3.Checked = False
    End Sub
    'チェックを見てポインタを処理
    Private Sub chkPref15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref23.CheckedChanged, chkPref22.CheckedChanged, chkPref21.CheckedChanged, chkPref20.CheckedChanged, chkPref19.CheckedChanged, chkPref18.CheckedChanged, chkPref17.CheckedChanged, chkPref16.CheckedChanged, chkPref15.CheckedChanged
        ' Same add/remove logic, for chkPref15 to chkPref23.
        If sender.checked = True Then
            GetPrefList &= "." & sender.text & "."

        Else
            GetPrefList = GetPrefList.Replace("." & sender.text & ".", "")
        End If
    End Sub

    Private Sub chkPref24_Clicked(sender As Object, e As EventArgs) Handles chkPref30.Click, chkPref29.Click, chkPref28.Click, chkPref27.Click, chkPref26.Click, chkPref25.Click, chkPref24.Click
        ' Group four covers chkPref24 to chkPref30 and unticks chkArea4.
        chkArea4.Checked = False
    End Sub
    'チェックを見てポインタを処理
    Private Sub chkPref24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref30.CheckedChanged, chkPref29.CheckedChanged, chkPref28.CheckedChanged, chkPref27.CheckedChanged, chkPref26.CheckedChanged, chkPref25.CheckedChanged, chkPref24.CheckedChanged
        ' Same add/remove logic, for chkPref24 to chkPref30.
        If sender.checked = True Then
            GetPrefList &= "." & sender.text & "."

        Else
            GetPrefList = GetPrefList.Replace("." & sender.text & ".", "")
        End If
    End Sub
    Private Sub chkPref31_Clicked(sender As Object, e As EventArgs) Handles chkPref31.Click, chkPref32.Click, chkPref33.Click, chkPref34.Click, chkPref35.Click
        ' Group five covers chkPref31 to chkPref35 and unticks ChkArea5.
        ChkArea5.Checked = False
    End Sub
    'チェックを見てポインタを処理
    Private Sub chkPref31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref31.CheckedChanged, chkPref32.CheckedChanged, chkPref33.CheckedChanged, chkPref34.CheckedChanged, chkPref35.CheckedChanged
        ' Same add/remove logic, for chkPref31 to chkPref35.
        If sender.checked = True Then
            GetPrefList &= "." & sender.text & "."

        Else
            GetPrefList = GetPrefList.Replace("." & sender.text & ".", "")
        End If
    End Sub
    Private Sub chkPref36_Clicked(sender As Object, e As EventArgs) Handles chkPref36.Click, chkPref37.Click, chkPref38.Click, chkPref39.Click
        ' Group six covers chkPref36 to chkPref39 and unticks chkArea6.
        chkArea6.Checked = False
    End Sub
    'チェックを見てポインタを処理
    Private Sub chkPref36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref36.CheckedChanged, chkPref37.CheckedChanged, chkPref38.CheckedChanged, chkPref39.CheckedChanged
        ' Same add/remove logic, for chkPref36 to chkPref39.
        If sender.checked = True Then
            GetPrefList &= "." & sender.text & "."

        Else
            GetPrefList = GetPrefList.Replace("." & sender.text & ".", "")
        End If
    End Sub
    Private Sub chkPref40_Clicked(sender As Object, e As EventArgs) Handles chkPref45.Click, chkPref44.Click, chkPref43.Click, chkPref42.Click, chkPref41.Click, chkPref40.Click, chkPref46.Click, chkPref47.Click
        ' Group seven covers chkPref40 to chkPref47 and unticks ChkArea7.
        ChkArea7.Checked = False
    End Sub
    'チェックを見てポインタを処理
    Private Sub chkPref40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPref45.CheckedChanged, chkPref44.CheckedChanged, chkPref43.CheckedChanged, chkPref42.CheckedChanged, chkPref41.CheckedChanged, chkPref40.CheckedChanged, chkPref46.CheckedChanged, chkPref47.CheckedChanged
        ' Same add/remove logic, for chkPref40 to chkPref47.
        If sender.checked = True Then
            GetPrefList &= "." & sender.text & "."

        Else
            GetPrefList = GetPrefList.Replace("." & sender.text & ".", "")
        End If
    End Sub
    Private Sub chkArea1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArea1.CheckedChanged
        ' Each assignment that changes a member fires that member's CheckedChanged, which keeps
        ' GetPrefList in step. Setting code-side Checked raises no Click, so the area box is not
        ' reset while it fans out.
        chkPref1.Checked = chkArea1.Checked
        chkPref2.Checked = chkArea1.Checked
        chkPref3.Checked = chkArea1.Checked
        chkPref4.Checked = chkArea1.Checked
        chkPref5.Checked = chkArea1.Checked
        chkPref6.Checked = chkArea1.Checked
        chkPref7.Checked = chkArea1.Checked

    End Sub

    Private Sub chkArea2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArea2.CheckedChanged
        ' Same fan-out for the seven boxes of group two.
        chkPref8.Checked = chkArea2.Checked
        chkPref9.Checked = chkArea2.Checked
        chkPref10.Checked = chkArea2.Checked
        chkPref11.Checked = chkArea2.Checked
        chkPref12.Checked = chkArea2.Checked
        chkPref13.Checked = chkArea2.Checked
        chkPref14.Checked = chkArea2.Checked
    End Sub

    Private Sub chkArea3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArea3.CheckedChanged
        ' Same fan-out for the nine boxes of group three.
        chkPref15.Checked = chkArea3.Checked
        chkPref16.Checked = chkArea3.Checked
        chkPref17.Checked = chkArea3.Checked
        chkPref18.Checked = chkArea3.Checked
        chkPref19.Checked = chkArea3.Checked
        chkPref20.Checked = chkArea3.Checked
        chkPref21.Checked = chkArea3.Checked
        chkPref22.Checked = chkArea3.Checked
        chkPref23.Checked = chkArea3.Checked
    End Sub


    Private Sub chkArea4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArea4.CheckedChanged
        ' Same fan-out for the seven boxes of group four.
        chkPref24.Checked = chkArea4.Checked
        chkPref25.Checked = chkArea4.Checked
        chkPref26.Checked = chkArea4.Checked
        chkPref27.Checked = chkArea4.Checked
        chkPref28.Checked = chkArea4.Checked
        chkPref29.Checked = chkArea4.Checked
        chkPref30.Checked = chkArea4.Checked
    End Sub

    Private Sub ChkArea5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkArea5.CheckedChanged
        ' Same fan-out for the five boxes of group five.
        chkPref31.Checked = ChkArea5.Checked
        chkPref32.Checked = ChkArea5.Checked
        chkPref33.Checked = ChkArea5.Checked
        chkPref34.Checked = ChkArea5.Checked
        chkPref35.Checked = ChkArea5.Checked
    End Sub


    Private Sub chkArea6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArea6.CheckedChanged
        ' Same fan-out for the four boxes of group six.
        chkPref36.Checked = chkArea6.Checked
        chkPref37.Checked = chkArea6.Checked
        chkPref38.Checked = chkArea6.Checked
        chkPref39.Checked = chkArea6.Checked

    End Sub

    Private Sub ChkArea7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkArea7.CheckedChanged
        ' Same fan-out for the eight boxes of group seven.
        chkPref40.Checked = ChkArea7.Checked
        chkPref41.Checked = ChkArea7.Checked
        chkPref42.Checked = ChkArea7.Checked
        chkPref43.Checked = ChkArea7.Checked
        chkPref44.Checked = ChkArea7.Checked
        chkPref45.Checked = ChkArea7.Checked
        chkPref46.Checked = ChkArea7.Checked
        chkPref47.Checked = ChkArea7.Checked

    End Sub

End Class
