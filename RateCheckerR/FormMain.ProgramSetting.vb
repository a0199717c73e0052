' Saves the main form's display and filter choices to My.Settings and restores them at start-up.
' It also handles the settings buttons, the column-display radios, the filter controls and clicks
' on the rate grid. PutProgramSetting and SetProgramSetting mirror each other: each radio group is
' stored as a small integer code, and each mode button's visibility is stored as its inverse
' Boolean. SetProgramSetting clears StartDispMode only after the rate-type radios are restored, so
' RadRateRoom_CheckedChanged does not redisplay while loading. Double-clicking a grid cell opens a
' site page in two steps: WebHotelUrlAccess writes and clicks a redirect link and records
' AccessMode, then WebAccess_DocumentCompleted writes and clicks the destination link that mode
' selects.
Option Strict Off
Option Explicit On

Imports ClassListSelect
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current control state into My.Settings and saves it, so SetProgramSetting can
    ''' rebuild the same view next time.
    ''' </summary>
    Private Sub PutProgramSetting()
        ' A failing assignment is skipped rather than aborting, so the remaining values and the
        ' final Save still run.
        On Error Resume Next
        ' The mode buttons are stored inverted: a hidden button means its mode is active. For
        ' example, a hidden btnMinDisp stores MinDisp = True.
        My.Settings.selectAll = Not btnDispAllplan.Visible
        My.Settings.MinDisp = Not btnMinDisp.Visible
        My.Settings.MaxDisp = Not btnMaxDisp.Visible

        My.Settings.selectPsn = chkDispPsn.Checked
        My.Settings.selectHotelName = chkDispHotelName.Checked
        My.Settings.selectPlanType = chkDispPlanGrp.Checked
        My.Settings.selectPlanTypeValue = CmbPlanGrp.Text
        My.Settings.selectRoomType = chkDispRoomGrp.Checked
        My.Settings.selectRoomTypeValue = cmbRoomGrp.Text
        My.Settings.selectPsnValue = cmbPsn.Text
        My.Settings.selectHotelNameValue = cmbHotelName.Text

        My.Settings.selectMeal = chkDispMeal.Checked
        My.Settings.selectMealValue = CmbMeal.Text

        My.Settings.selectSmorking = chkNS.Checked
        My.Settings.selectSmorkingValue = cmbNS.Text

        '地域選択の保存
        My.Settings.AreaCheck = chkArea.Checked
        My.Settings.SelectedPref = cmbPref.Text
        My.Settings.SelectedArea = cmbArea.Text

        ' Select Case True takes the first checked radio in the group; if none is checked, the
        ' stored code keeps its previous value. The codes are 1 for group, 2 for name and 0 for
        ' both, matching the cases SetProgramSetting reads back.
        Select Case True
            Case RadDispPlanGrp.Checked
                My.Settings.DispPlanGrp = 1
            Case RadDispPlan.Checked
                My.Settings.DispPlanGrp = 2
            Case RadDispPlanAll.Checked
                My.Settings.DispPlanGrp = 0
        End Select

        Select Case True
            Case RadDispRoomGrp.Checked
                My.Settings.DispRoomGrp = 1
            Case RadDispRoom.Checked
                My.Settings.DispRoomGrp = 2
            Case RadDispRoomAll.Checked
                My.Settings.DispRoomGrp = 0
        End Select

        ' Codes 0, 1 and 2 map to the person, room and hotel layouts; SetProgramSetting's
        ' DispStyle select uses the same numbering.
        Select Case True
            Case radPsnMax.Checked
                My.Settings.DispStyle = 0
            Case radRoomMax.Checked
                My.Settings.DispStyle = 1
            Case radHotelMax.Checked
                My.Settings.DispStyle = 2
        End Select


        Select Case True
            Case radRatePsn.Checked
                My.Settings.DispMode = 0
            Case radRateRoom.Checked
                My.Settings.DispMode = 1
        End Select

        ' The five rate-display radios are stored as 0 to 4 in this order, and SetProgramSetting
        ' checks them back by the same numbers.
        Select Case True
            Case RadRoomRate.Checked
                My.Settings.RateDispMode = 0
            Case RadRoom.Checked
                My.Settings.RateDispMode = 1
            Case radRate.Checked
                My.Settings.RateDispMode = 2
            Case radPlan.Checked
                My.Settings.RateDispMode = 3
            Case radDate.Checked
                My.Settings.RateDispMode = 4
        End Select

        ' Bounds are saved only for the normal and maximized states.
        Select Case Me.WindowState
            Case FormWindowState.Normal
                My.Settings.frmMode = 0
                My.Settings.frmTop = Me.Top
                My.Settings.frmLeft = Me.Left
                My.Settings.frmWidth = Me.Width
                My.Settings.frmHeight = Me.Height
            ' A minimized window stores only its mode, so the bounds saved on an earlier run are
            ' kept rather than overwritten.
            Case FormWindowState.Minimized
                My.Settings.frmMode = 1
            Case FormWindowState.Maximized
                My.Settings.frmMode = 2
                My.Settings.frmTop = Me.Top
                My.Settings.frmLeft = Me.Left
                My.Settings.frmWidth = Me.Width
                My.Settings.frmHeight = Me.Height
        End Select

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Enables or disables every filter check box, its combo box and the three panels together.
    ''' Afterwards it re-enables the filters that the current layout always needs, whatever md is.
    ''' </summary>
    Private Sub SetPanel(ByVal md As Boolean)
        On Error Resume Next
        chkDispPsn.Enabled = md
        chkDispMeal.Enabled = md
        chkDispPlanGrp.Enabled = md
        chkDispRoomGrp.Enabled = md
        chkDispHotelName.Enabled = md
        chkNS.Enabled = md
        cmbPsn.Enabled = md
        CmbMeal.Enabled = md
        CmbPlanGrp.Enabled = md
        cmbRoomGrp.Enabled = md
        cmbHotelName.Enabled = md
        cmbNS.Enabled = md
        Panel1.Enabled = md
        Panel3.Enabled = md
        Panel4.Enabled = md

        ' In the person layout, the person and hotel-name filters stay usable even when md is
        ' False. In the room layout, the hotel-name and room-group filters do.
        If radPsnMax.Checked = True Then
            chkDispPsn.Enabled = True
            cmbPsn.Enabled = True
            chkDispHotelName.Enabled = True
            cmbHotelName.Enabled = True
        End If
        If radRoomMax.Checked = True Then
            chkDispHotelName.Enabled = True
            cmbHotelName.Enabled = True
            chkDispRoomGrp.Enabled = True
            cmbRoomGrp.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Restores the view from My.Settings in a fixed order: mode buttons, area, filters, rate
    ''' radios, window bounds, column visibility, layout radios, and finally the panel and column
    ''' setup that depend on all of them.
    ''' </summary>
    Private Sub SetProgramSetting()
        On Error Resume Next

        ' A button is shown when its mode was not active.
        btnDispAllplan.Visible = Not My.Settings.selectAll
        btnMinDisp.Visible = Not My.Settings.MinDisp
        btnMaxDisp.Visible = Not My.Settings.MaxDisp
        ' While the min or max mode is active, the per-person/per-room choice is forced to
        ' per-room and both radios are locked.
        If btnMinDisp.Visible = False Or btnMaxDisp.Visible = False Then
            radRateRoom.Checked = True
            radRatePsn.Enabled = False
            radRateRoom.Enabled = False
        End If

        '地域選択の読込
        chkArea.Checked = My.Settings.AreaCheck
        cmbPref.Text = My.Settings.SelectedPref
        cmbArea.Text = My.Settings.SelectedArea

        ' When no mode was saved as active, all three buttons would be visible. Hiding
        ' btnDispAllplan then makes the all-plan mode the default. For example, selectAll, MinDisp
        ' and MaxDisp all False end with btnDispAllplan hidden, SetPanel(True) and ColSetting(0).
        If btnDispAllplan.Visible = True _
        And btnMinDisp.Visible = True _
        And btnMaxDisp.Visible = True Then
            btnDispAllplan.Visible = False
        End If

        ' The layout radios are usable only outside the all-plan mode, that is, while
        ' btnDispAllplan is visible.
        radHotelMax.Enabled = btnDispAllplan.Visible
        radRoomMax.Enabled = btnDispAllplan.Visible
        radPsnMax.Enabled = btnDispAllplan.Visible

        chkDispPlanGrp.Checked = My.Settings.selectPlanType
        chkDispRoomGrp.Checked = My.Settings.selectRoomType
        chkDispPsn.Checked = My.Settings.selectPsn
        chkDispHotelName.Checked = My.Settings.selectHotelName

        cmbRoomGrp.Text = My.Settings.selectRoomTypeValue
        CmbPlanGrp.Text = My.Settings.selectPlanTypeValue
        cmbPsn.Text = My.Settings.selectPsnValue
        cmbHotelName.Text = My.Settings.selectHotelNameValue

        chkDispMeal.Checked = My.Settings.selectMeal
        CmbMeal.Text = My.Settings.selectMealValue
        chkNS.Checked = My.Settings.selectSmorking
        cmbNS.Text = My.Settings.selectSmorkingValue

        ' Any code other than 0 or 1 leaves the radios as the designer set them.
        Select Case My.Settings.DispMode
            Case 0
                radRatePsn.Checked = True
            Case 1
                radRateRoom.Checked = True
        End Select

        Select Case My.Settings.RateDispMode
            Case 0
                RadRoomRate.Checked = True
            Case 1
                RadRoom.Checked = True
            Case 2
                radRate.Checked = True
            Case 3
                radPlan.Checked = True
            Case 4
                radDate.Checked = True
        End Select


        ' A zero top is treated as "no saved position", and the form keeps its designer start
        ' position.
        If My.Settings.frmTop <> 0 Then
            Me.StartPosition = FormStartPosition.Manual
        End If

        ' The clamped values are written back into My.Settings, so the next Save stores them. For
        ' example, a saved top of -8 becomes 0.
        If My.Settings.frmTop < 0 Then
            My.Settings.frmTop = 0
        End If
        If My.Settings.frmLeft < 0 Then
            My.Settings.frmLeft = 0
        End If

        ' Width and height have a floor of 600 by 400, so a saved 300-wide window reopens 600
        ' wide.
        If My.Settings.frmWidth < 600 Then
            My.Settings.frmWidth = 600
        End If
        If My.Settings.frmHeight < 400 Then
            My.Settings.frmHeight = 400
        End If

        Me.Top = My.Settings.frmTop
        Me.Left = My.Settings.frmLeft
        Me.Width = My.Settings.frmWidth
        Me.Height = My.Settings.frmHeight

        ' Codes 1 and 2 both open the window maximized, so a form closed while minimized does not
        ' reopen minimized. Any other code leaves the designer state.
        Select Case My.Settings.frmMode
            Case 0
                Me.WindowState = FormWindowState.Normal
            Case 1
                Me.WindowState = FormWindowState.Maximized
            Case 2
                Me.WindowState = FormWindowState.Maximized
        End Select

        ' From here on, RadRateRoom_CheckedChanged reacts to changes. The DispMode radios above
        ' were set while it still returned early, so no redisplay happened during loading.
        StartDispMode = False

        ' Case Else covers code 0 and any unexpected value, showing both the group and the name
        ' columns. Checking the radio also fires its handler, which applies the same visibility.
        Select Case My.Settings.DispPlanGrp
            Case 1
                RadDispPlanGrp.Checked = True
                colPlangrp.Visible = True
                colPlanName.Visible = False
                colPlanGrp2.Visible = True
                colPlanName2.Visible = False
            Case 2
                RadDispPlan.Checked = True
                colPlangrp.Visible = False
                colPlanName.Visible = True
                colPlanGrp2.Visible = False
                colPlanName2.Visible = True
            Case Else
                RadDispPlanAll.Checked = True
                colPlangrp.Visible = True
                colPlanName.Visible = True
                colPlanGrp2.Visible = True
                colPlanName2.Visible = True
        End Select
        Select Case My.Settings.DispRoomGrp
            Case 1
                RadDispRoomGrp.Checked = True
                colRoomGrp.Visible = True
                colRoomName.Visible = False
                colRoomGrp2.Visible = True
                colRoomName2.Visible = False
            Case 2
                RadDispRoom.Checked = True
                colRoomGrp.Visible = False
                colRoomName.Visible = True
                colRoomGrp2.Visible = False
                colRoomName2.Visible = True
            Case Else
                RadDispRoomAll.Checked = True
                colRoomGrp.Visible = True
                colRoomName.Visible = True
                colRoomGrp2.Visible = True
                colRoomName2.Visible = True
        End Select

        Select Case My.Settings.DispStyle
            Case 0 : radPsnMax.Checked = True
            Case 1 : radRoomMax.Checked = True
            Case 2 : radHotelMax.Checked = True
        End Select

        ' The panel is enabled only in the all-plan mode (btnDispAllplan hidden). SetPanel then
        ' re-enables the filters needed by whichever layout radio was just restored.
        SetPanel(btnDispAllplan.Visible = False)

        ' The all-plan mode always uses column setup 0. Otherwise the layout radio picks 3 for
        ' hotel, 1 for room, or 2 for anything else.
        If btnDispAllplan.Visible = False Then
            ColSetting(0)
        Else
            Select Case True
                Case radHotelMax.Checked
                    ColSetting(3)

                Case radRoomMax.Checked
                    ColSetting(1)
                    ' Done after SetPanel, so the smoking filter stays usable in the room layout
                    ' even when SetPanel disabled it.
                    chkNS.Enabled = True
                    cmbNS.Enabled = True
                Case Else '人数・施設単位
                    ColSetting(2)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Shows the area selection dialog preloaded with the saved prefecture and area. The result is
    ''' not checked, so the hotel list is reloaded and redisplayed however the dialog closes.
    ''' </summary>
    Private Sub btnHotelSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnHotelSetting.Click
        On Error Resume Next
        Dim DialogListSelect1 As DialogListSelect = New DialogListSelect '地域選択

        DialogListSelect1.SettingsSelectPref = My.Settings.SelectedPref
        DialogListSelect1.SettingsSelectArea = My.Settings.SelectedArea
        DialogListSelect1.ShowDialog()

        Call LoadMyHotelListFile()
        Call DispRateData()

        ' The area is read back from NowSettingsSelectArea, not from the SettingsSelectArea
        ' property it was passed in.
        My.Settings.SelectedPref = DialogListSelect1.SettingsSelectPref
        My.Settings.SelectedArea = DialogListSelect1.NowSettingsSelectArea

    End Sub

    ''' <summary>
    ''' Only an OK result refreshes the combo lists and the rate display; Cancel leaves both
    ''' untouched.
    ''' </summary>
    Private Sub btnSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnSetting.Click
        If DialogSetting.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call setcmbList()
            Call DispRateData()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the radio being checked and the one being unchecked. Reading
    ''' the whole group with Select Case True makes every firing leave the columns matching
    ''' whichever radio is checked at that moment.
    ''' </summary>
    Private Sub RadDispPlanGrp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadDispPlanGrp.CheckedChanged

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

    End Sub

    ''' <summary>
    ''' Uses the same group-wide logic as the plan handlers, applied to the room columns and their
    ''' second copies.
    ''' </summary>
    Private Sub RadDispRoomGrp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadDispRoomGrp.CheckedChanged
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

    End Sub

    ''' <summary>
    ''' Identical to RadDispPlanGrp_CheckedChanged, so the result does not depend on which radio of
    ''' the group raised the event.
    ''' </summary>
    Private Sub RadDispPlan_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadDispPlan.CheckedChanged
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

    End Sub

    ''' <summary>
    ''' Identical to RadDispRoomGrp_CheckedChanged, for the same reason.
    ''' </summary>
    Private Sub RadDispRoom_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadDispRoom.CheckedChanged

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

    End Sub

    ''' <summary>
    ''' Only radRateRoom is handled, but choosing radRatePsn unchecks it and so fires this too. The
    ''' mode is saved at once, not only when PutProgramSetting runs; during start-up the designer's
    ''' and SetProgramSetting's checks leave the saved mode as it is.
    ''' </summary>
    Private Sub RadRateRoom_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radRateRoom.CheckedChanged
        If StartDispMode = True Then Exit Sub
        If radRatePsn.Checked = True Then
            My.Settings.DispMode = 0
        Else
            My.Settings.DispMode = 1
        End If
        Call DispRateData()
    End Sub

    ''' <summary>
    ''' The room-group and plan-group buttons share the default DialogGrpList instance; only the
    ''' caption set here differs between them. The scan box is cleared first so text from the
    ''' previous use does not carry over.
    ''' </summary>
    Private Sub btnRoomGrpSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnRoomGrpSetting.Click
        DialogGrpList.txtScan.Text = ""
        DialogGrpList.Text = "RateCheckerR | ルームグループ振分け"
        If DialogGrpList.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call setcmbList()
            Call DispRateData()

        End If
    End Sub

    Private Sub btnPlanGrpSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnPlanGrpSetting.Click
        DialogGrpList.txtScan.Text = ""
        DialogGrpList.Text = "RateCheckerR | プラングループ振分け"
        If DialogGrpList.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call setcmbList()
            Call DispRateData()

        End If
    End Sub

    ''' <summary>
    ''' Filter changes do not redisplay here. They recolour btnScan to Label9's colour and start
    ''' TimerBtn instead; the plan, meal and smoking filters all use the same pair of steps.
    ''' </summary>
    Private Sub chkDispPlanGrp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDispPlanGrp.CheckedChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub CmbPlanGrp_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbPlanGrp.SelectedIndexChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    ''' <summary>
    ''' These rate radios react to Click rather than CheckedChanged, so checking them from
    ''' SetProgramSetting during loading does not redisplay.
    ''' </summary>
    Private Sub RadRoom_Click(sender As System.Object, e As System.EventArgs) Handles RadRoom.Click

        Call DispRateData()
    End Sub

    Private Sub radRate_Click(sender As System.Object, e As System.EventArgs) Handles radRate.Click

        Call DispRateData()
    End Sub

    Private Sub RadRoomRate_Click(sender As System.Object, e As System.EventArgs) Handles RadRoomRate.Click

        Call DispRateData()
    End Sub

    Private Sub chkDispMeal_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDispMeal.CheckedChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub CmbMeal_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbMeal.SelectedIndexChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    ''' <summary>
    ''' Fires on both check and uncheck like the other group handlers, but sets only colPlangrp and
    ''' colPlanName.
    ''' </summary>
    Private Sub RadDispPlanAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadDispPlanAll.CheckedChanged

        Select Case True
            Case RadDispPlanGrp.Checked
                colPlangrp.Visible = True
                colPlanName.Visible = False
            Case RadDispPlan.Checked
                colPlangrp.Visible = False
                colPlanName.Visible = True
            Case RadDispPlanAll.Checked
                colPlangrp.Visible = True
                colPlanName.Visible = True
        End Select

    End Sub

    Private Sub RadDispRoomAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadDispRoomAll.CheckedChanged
        Select Case True
            Case RadDispRoomGrp.Checked
                colRoomGrp.Visible = True
                colRoomName.Visible = False
            Case RadDispRoom.Checked
                colRoomGrp.Visible = False
                colRoomName.Visible = True
            Case RadDispRoomAll.Checked
                colRoomGrp.Visible = True
                colRoomName.Visible = True
        End Select

    End Sub

    Private Sub chkNS_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNS.CheckedChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub cmbNS_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbNS.SelectedIndexChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    ''' <summary>
    ''' Updates the selected row before DispRateCarve runs, so DispRateCarve works from the row just
    ''' clicked.
    ''' </summary>
    Private Sub grdRate_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdRate.CellClick
        Call ChangeselectRow()
        Call DispRateCarve()
    End Sub

    ''' <summary>
    ''' The clicked column decides the action: column 0 opens mode 1, columns 1–2 mode 2, columns
    ''' 3–4 mode 3, columns 5–6 nothing, and any later column shows the rate detail box.
    ''' </summary>
    Private Sub grdRate_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdRate.CellDoubleClick
        On Error Resume Next
        Select Case grdRate.CurrentCell.ColumnIndex
            Case 0

                ' A blank cell in the checked column ends the handler, so no link is built from an
                ' empty row.
                If grdRate(0, grdRate.CurrentCell.RowIndex).Value = "" Then Exit Sub
                GroupRateBox.Visible = False
                Call WebHotelUrlAccess(1)
            Case 1, 2
                If grdRate(2, grdRate.CurrentCell.RowIndex).Value = "" Then Exit Sub
                GroupRateBox.Visible = False
                Call WebHotelUrlAccess(2)
            Case 3, 4
                If grdRate(4, grdRate.CurrentCell.RowIndex).Value = "" Then Exit Sub
                GroupRateBox.Visible = False
                Call WebHotelUrlAccess(3)
            Case 5, 6

            Case Else
                '明細の表示
                GroupRateBox.Visible = True
                ' Passes True to DispRateCarve, whereas a single click calls it with no argument.
                Call DispRateCarve(True)

        End Select

    End Sub
    ''' <summary>
    ''' Collects the IDs of the current row into the shared Access* fields that the
    ''' DocumentCompleted handler reads later. It then writes a single redirect anchor into the
    ''' hidden browser and has WEB_Click follow it.
    ''' </summary>
    Private Sub WebHotelUrlAccess(ByVal Md As Integer)
        On Error Resume Next
        Dim HotelName As String = grdRate(0, grdRate.CurrentCell.RowIndex).Value

        ' The person column carries a trailing 人, which is stripped so only the number remains;
        ' for example "2人" becomes "2" for the query string.
        AccessPsn = grdRate(5, grdRate.CurrentCell.RowIndex).Value
        AccessPsn = AccessPsn.Replace("人", "")
        AccessHotelId = grdRate(7, grdRate.CurrentCell.RowIndex).Value
        ' The plan and room codes come from the LinkPlanCode and LinkRoomCode fields, not from the
        ' grid cells.
        AccessPlanId = LinkPlanCode
        AccessRoomId = LinkRoomCode
        Dim LinkTag As String = "<a href=" & Chr(34) & "http://hb.afl.rakuten.co.jp/hgc/YOUR_AFFILIATE_ID/?pc=http%3a%2f%2ftravel.rakuten.co.jp%2fHOTEL%2f" & AccessHotelId & "%2f" & AccessHotelId & ".html%3fscid%3daf_link_txt&amp;m=http%3a%2f%2fm.travel.rakuten.co.jp%2fportal%2fi%2fm_afy.ra%3fuid%3dNULLGWDOCOMO%26nurl%3dtravel.rakuten.co.jp%252Fh%252F126" & Chr(34) & " >" _
        & HotelName & "</a>"

        ' Navigating to a blank page gives the browser a document to write into when none exists
        ' yet.
        If WebAccess.Document Is Nothing Then
            WebAccess.Navigate("about:blank")
        End If
        WebAccess.Document.OpenNew(True)
        WebAccess.Document.Write(LinkTag)
        ' AccessMode is stored before the click, so the page load the click causes tells
        ' WebAccess_DocumentCompleted which destination link to build.
        AccessMode = Md

        ' The last three arguments are the same in every call in this file; only the host fragment
        ' changes, matching the link just written.
        Call WEB_Click(Me.WebAccess, "A", "Href", "hb.afl.rakuten.co.jp", 1, 1, 0)
    End Sub

    ''' <summary>
    ''' Performs the second step of a grid double-click, using the mode WebHotelUrlAccess left in
    ''' AccessMode. With mode 0, nothing is written or clicked.
    ''' </summary>
    Private Sub WebAccess_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebAccess.DocumentCompleted
        On Error Resume Next

        Dim LinkTag As String

        Select Case AccessMode
            Case 1
                LinkTag = "<a href=" & Chr(34) & "http://travel.rakuten.co.jp/HOTEL/" & AccessHotelId & "/" & AccessHotelId & ".html" & Chr(34) & " target=" & Chr(34) & "_blank" & Chr(34) & ">" & AccessHotelId & "</a>"

                WebAccess.Document.OpenNew(True)
                WebAccess.Document.Write(LinkTag)
                ' AccessMode is reset before clicking, so the load this click causes falls through
                ' the Select and no further link is written.
                AccessMode = 0

                Call WEB_Click(Me.WebAccess, "A", "Href", "travel.rakuten.co.jp", 1, 1, 0)

            Case 2
                LinkTag = "<a href=" & Chr(34) & "http://web.travel.rakuten.co.jp/PLAN/" & AccessHotelId & "/" & AccessPlanId & Chr(34) & " target=" & Chr(34) & "_blank" & Chr(34) & ">" & AccessHotelId & "</a>"

                WebAccess.Document.OpenNew(True)
                WebAccess.Document.Write(LinkTag)
                AccessMode = 0

                Call WEB_Click(Me.WebAccess, "A", "Href", "web.travel.rakuten.co.jp", 1, 1, 0)
            Case 3
                ' The date parameter is the month label with its slash removed plus "01", so
                ' "YYYY/MM" becomes "YYYYMM01", the first day of that month. The adult count is
                ' the person number stripped in WebHotelUrlAccess.
                LinkTag = "<a href=" & Chr(34) & "http://hotel.travel.rakuten.co.jp/hotelinfo/plan/?f_no=" & AccessHotelId & "&f_flg=PLAN&f_heya_su=1&f_camp_id=" & AccessPlanId _
                            & "&f_syu=" & AccessRoomId & "&f_hizuke=" & lblMonth.Text.Replace("/", "") & "01&f_otona_su=" & AccessPsn & "&f_thick=1" & Chr(34) & " target=" & Chr(34) & "_blank" & Chr(34) & ">" & AccessHotelId & "</a>"

                WebAccess.Document.OpenNew(True)
                WebAccess.Document.Write(LinkTag)
                AccessMode = 0

                Call WEB_Click(Me.WebAccess, "A", "Href", "hotel.travel.rakuten.co.jp/hotelinfo", 1, 1, 0)
        End Select


    End Sub


End Class
