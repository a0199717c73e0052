' Handles the main form's user events: closing and dragging the rate popup, following the selected
' grid cell, switching the grid between an all-plan view and three summary modes, and making the
' scan button blink when search filters change. Each view change sets column visibility through
' ColSetting and panel state through SetPanel, then calls DispRateData so the grid reloads with
' the right columns. Dragging relies on the fields mFlg, msX and msY, which are shared by the
' MouseDown, MouseMove and MouseUp handlers and only work when those events arrive in that order.
' Filter changes start TimerBtn blinking btnScan, and a scan click stops the blinking and reloads
' the data.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Label3 and Button2 both close the rate popup by hiding GroupRateBox, and leave the grid
    ''' untouched.
    ''' </summary>
    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click
        GroupRateBox.Visible = False
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        GroupRateBox.Visible = False
    End Sub

    ''' <summary>
    ''' This runs on key release, after the grid has already moved its current cell, so
    ''' DispRateCarve works on the newly selected cell. Up and down change the row, so
    ''' ChangeselectRow is also called. Left and right keep the same row and skip that call. Because
    ''' of On Error Resume Next, a failure in either call is silently passed over.
    ''' </summary>
    Private Sub grdRate_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdRate.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down
                DispRateCarve()
                ChangeselectRow()

            Case Keys.Left, Keys.Right
                DispRateCarve()

        End Select
    End Sub

    ''' <summary>
    ''' The three links pass 1, 2 and 3 to WebHotelUrlAccess for the hotel, plan and room names
    ''' respectively.
    ''' </summary>
    Private Sub LinkHotelName_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkHotelName.LinkClicked
        WebHotelUrlAccess(1)
    End Sub

    Private Sub LinkPlanName_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPlanName.LinkClicked
        WebHotelUrlAccess(2)
    End Sub

    Private Sub LinkRoomName_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkRoomName.LinkClicked
        WebHotelUrlAccess(3)
    End Sub

    ''' <summary>
    ''' This acts only while mFlg is set by MouseDown, and it keeps the offset recorded there so the
    ''' box moves exactly as far as the cursor. Example: with box Left 100 and cursor X 130, msX is
    ''' 30, and when the cursor reaches 200, Left becomes 170. The title label and the picture share
    ''' these handlers, so either one can be grabbed.
    ''' </summary>
    Private Sub picRateTitle_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lblRateTitle.MouseMove, picRateTitle.MouseMove
        On Error Resume Next
        If mFlg = False Then Exit Sub

        GroupRateBox.Top = System.Windows.Forms.Cursor.Position.Y - msY
        GroupRateBox.Left = System.Windows.Forms.Cursor.Position.X - msX

        ' mvFlg records that the box was moved during a drag. MouseUp does not clear it.
        mvFlg = True
    End Sub

    ''' <summary>
    ''' Clearing mFlg ends the drag, so later mouse moves with no button held no longer reposition
    ''' the box.
    ''' </summary>
    Private Sub picRateTitle_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lblRateTitle.MouseUp, picRateTitle.MouseUp
        mFlg = False
    End Sub

    ''' <summary>
    ''' Stores the offset from the cursor to the box corner. MouseMove subtracts the same offset, so
    ''' the box does not jump when the drag starts.
    ''' </summary>
    Private Sub picRateTitle_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lblRateTitle.MouseDown, picRateTitle.MouseDown
        mFlg = True
        msX = System.Windows.Forms.Cursor.Position.X - GroupRateBox.Left
        msY = System.Windows.Forms.Cursor.Position.Y - GroupRateBox.Top
    End Sub

    ''' <summary>
    ''' Room mode also enables chkNS and cmbNS. The person and hotel handlers leave those controls
    ''' as they are.
    ''' </summary>
    Private Sub radRoomMax_Click(sender As System.Object, e As System.EventArgs) Handles radRoomMax.Click
        On Error Resume Next
        ColSetting(1)
        SetPanel(False)
        chkNS.Enabled = True
        cmbNS.Enabled = True

        DispRateData()
    End Sub



    Private Sub radPsnMax_Click(sender As System.Object, e As System.EventArgs) Handles radPsnMax.Click
        On Error Resume Next
        ColSetting(2)
        SetPanel(False)
        DispRateData()
    End Sub

    Private Sub radHotelMax_Click(sender As System.Object, e As System.EventArgs) Handles radHotelMax.Click
        On Error Resume Next
        ColSetting(3)
        SetPanel(False)
        DispRateData()
    End Sub

    ''' <summary>
    ''' md chooses which grid columns are shown: 0 all plans, 1 room, 2 person, 3 hotel. Each column
    ''' belongs to a pair, such as colPsn and colPsn2, and both columns of a pair are always set to
    ''' the same visibility. Any other md value changes nothing.
    ''' </summary>
    Private Sub ColSetting(ByVal md As Integer)
        On Error Resume Next
        Select Case md
            Case 0
                '   0:All_Plan
                Select Case True
                    Case RadDispPlanGrp.Checked
                        colPlangrp.Visible = True
                        colPlanName.Visible = False
                        colPlanGrp2.Visible = True
                        colPlanName2.Visible = False
                    Case RadDispPlan.Checked
                        colPlangrp.Visible = False
                        colPlanName.Visible = True
                        colPlanGrp2.Visible = False
                        colPlanName2.Visible = True
                    Case RadDispPlanAll.Checked
                        colPlangrp.Visible = True
                        colPlanName.Visible = True
                        colPlanGrp2.Visible = True
                        colPlanName2.Visible = True
                End Select

                Select Case True
                    Case RadDispRoomGrp.Checked
                        colRoomGrp.Visible = True
                        colRoomName.Visible = False
                        colRoomGrp2.Visible = True
                        colRoomName2.Visible = False
                    Case RadDispRoom.Checked
                        colRoomGrp.Visible = False
                        colRoomName.Visible = True
                        colRoomGrp2.Visible = False
                        colRoomName2.Visible = True
                    Case RadDispRoomAll.Checked
                        colRoomGrp.Visible = True
                        colRoomName.Visible = True
                        colRoomGrp2.Visible = True
                        colRoomName2.Visible = True
                End Select

                colPsn.Visible = True
                colPsn2.Visible = True

            ' Example: md 1 with RadDispRoom checked shows colRoomName and colRoomName2, and hides
            ' the room group, plan and person columns.
            Case 1
                '   1:Room_Plan
                colPlanName.Visible = False
                colPlangrp.Visible = False
                colPlanGrp2.Visible = False
                colPlanName2.Visible = False

                Select Case True
                    Case RadDispRoomGrp.Checked
                        colRoomGrp.Visible = True
                        colRoomName.Visible = False
                        colRoomGrp2.Visible = True
                        colRoomName2.Visible = False
                    Case RadDispRoom.Checked
                        colRoomGrp.Visible = False
                        colRoomName.Visible = True
                        colRoomGrp2.Visible = False
                        colRoomName2.Visible = True
                    Case RadDispRoomAll.Checked
                        colRoomGrp.Visible = True
                        colRoomName.Visible = True
                        colRoomGrp2.Visible = True
                        colRoomName2.Visible = True
                End Select

                colPsn.Visible = False
                colPsn2.Visible = False

            ' Person mode hides every plan and room column and shows the person pair.
            Case 2
                '   2:Psn_Plan
                colPlanName.Visible = False
                colPlangrp.Visible = False
                colPlanGrp2.Visible = False
                colPlanName2.Visible = False
                colRoomName.Visible = False
                colRoomGrp.Visible = False
                colRoomGrp2.Visible = False
                colRoomName2.Visible = False

                colPsn.Visible = True
                colPsn2.Visible = True
            ' Hotel mode hides every column ColSetting controls, leaving only columns it never
            ' touches.
            Case 3
                '   3:Hotel 
                colPlanName.Visible = False
                colPlangrp.Visible = False
                colPlanGrp2.Visible = False
                colPlanName2.Visible = False
                colRoomName.Visible = False
                colRoomGrp.Visible = False
                colRoomGrp2.Visible = False
                colRoomName2.Visible = False
                colPsn.Visible = False
                colPsn2.Visible = False

        End Select


    End Sub

    ''' <summary>
    ''' Switches to the all-plan view: SetPanel(True) is called, the three summary-mode radios are
    ''' disabled and the rate-basis radios are enabled, because column mode 0 does not use the
    ''' summary choice.
    ''' </summary>
    Private Sub btnDispAllplan_Click(sender As System.Object, e As System.EventArgs) Handles btnDispAllplan.Click
        On Error Resume Next
        SetPanel(True)
        btnDispAllplan.Visible = False
        btnMinDisp.Visible = True
        btnMaxDisp.Visible = True
        radHotelMax.Enabled = False
        radRoomMax.Enabled = False
        radPsnMax.Enabled = False
        radRatePsn.Enabled = True
        radRateRoom.Enabled = True

        Call ColSetting(0)
        DispRateData()
    End Sub

    ''' <summary>
    ''' Returns to a summary view. The rate basis is forced back to radRateRoom and locked there.
    ''' The column mode follows the checked summary radio: hotel gives 3, room gives 1, and anything
    ''' else, including person, gives 2.
    ''' </summary>
    Private Sub btnMinDisp_Click(sender As System.Object, e As System.EventArgs) Handles btnMinDisp.Click
        On Error Resume Next
        Call SetPanel(False)
        btnDispAllplan.Visible = True
        btnMinDisp.Visible = False
        btnMaxDisp.Visible = True
        radHotelMax.Enabled = True
        radRoomMax.Enabled = True
        radPsnMax.Enabled = True
        radRateRoom.Checked = True
        radRatePsn.Enabled = False
        radRateRoom.Enabled = False
        Select Case True
            Case radHotelMax.Checked
                Call ColSetting(3)
            Case radRoomMax.Checked
                Call ColSetting(1)
            Case Else
                Call ColSetting(2)
        End Select
        DispRateData()
    End Sub


    ''' <summary>
    ''' Does the same as btnMinDisp_Click; the only difference is which of the three view buttons is
    ''' hidden.
    ''' </summary>
    Private Sub btnMaxDisp_Click(sender As System.Object, e As System.EventArgs) Handles btnMaxDisp.Click
        On Error Resume Next
        Call SetPanel(False)
        btnDispAllplan.Visible = True
        btnMinDisp.Visible = True
        btnMaxDisp.Visible = False
        radHotelMax.Enabled = True
        radRoomMax.Enabled = True
        radPsnMax.Enabled = True
        radRateRoom.Checked = True
        radRatePsn.Enabled = False
        radRateRoom.Enabled = False
        Select Case True
            Case radHotelMax.Checked
                Call ColSetting(3)
            Case radRoomMax.Checked
                Call ColSetting(1)
            Case Else
                Call ColSetting(2)
        End Select
        DispRateData()
    End Sub
    Private Sub chkPref_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPref.CheckedChanged
    End Sub
    ''' <summary>
    ''' Filter changes do not reload the grid themselves; they start TimerBtn, so btnScan blinks
    ''' until it is clicked.
    ''' </summary>
    Private Sub chkArea_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkArea.CheckedChanged
        '    'スキャンボタン点滅
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds cmbArea with "全て" (all) first, then AreaList(2, i) for every i whose AreaList(1, i)
    ''' equals cmbPref.Text. Example: with AreaListLen 5 and two matching entries, the list has
    ''' three items. Setting Text to "全て" afterwards resets the area choice.
    ''' </summary>
    Private Sub cmbPref_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPref.SelectedIndexChanged
        On Error Resume Next

        cmbArea.Items.Clear()
        cmbArea.Items.Add("全て")
        For i As Integer = 0 To AreaListLen - 1
            If AreaList(1, i) = cmbPref.Text Then
                cmbArea.Items.Add(AreaList(2, i))
            End If
        Next

        cmbArea.Text = "全て"
        '    'スキャンボタン点滅
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub cmbArea_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbArea.SelectedIndexChanged
        'スキャンボタン点滅

        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    ''' <summary>
    ''' Stops the blinking and restores the normal face colour before reloading, so the next blink
    ''' cycle in TimerBtn_Tick starts from ButtonFace.
    ''' </summary>
    Private Sub btnScan_Click(sender As System.Object, e As System.EventArgs) Handles btnScan.Click
        TimerBtn.Enabled = False
        btnScan.BackColor = SystemColors.ButtonFace
        DispRateData()
    End Sub

    ''' <summary>
    ''' Each tick flips btnScan between ButtonFace and Label9's background, so one full blink takes
    ''' two timer intervals.
    ''' </summary>
    Private Sub TimerBtn_Tick(sender As System.Object, e As System.EventArgs) Handles TimerBtn.Tick
        If btnScan.BackColor = SystemColors.ButtonFace Then
            btnScan.BackColor = Label9.BackColor
        Else
            btnScan.BackColor = SystemColors.ButtonFace
        End If
    End Sub

    Private Sub grdRate_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdRate.CellContentClick
    End Sub

    Private Sub radRoomMax_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radRoomMax.CheckedChanged
    End Sub

    ''' <summary>
    ''' Refreshes lblTimeStamp from getTimeStamp on every TimerDownload tick.
    ''' </summary>
    Private Sub TimerDownload_Tick(sender As System.Object, e As System.EventArgs) Handles TimerDownload.Tick
        lblTimeStamp.Text = getTimeStamp()
    End Sub

    Private Sub lblPrg0_Click(sender As System.Object, e As System.EventArgs) Handles lblPrg0.Click
    End Sub

    ''' <summary>
    ''' When the form is narrower than 1024 pixels, the progress panel moves to Top -200, above the
    ''' visible area, which hides it without changing Visible. At 1024 or wider it sits at Top 26.
    ''' </summary>
    Private Sub FormMain_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        If Me.Width < 1024 Then
            pnlProgress.Top = -200
        Else
            pnlProgress.Top = 26
        End If

    End Sub

End Class
