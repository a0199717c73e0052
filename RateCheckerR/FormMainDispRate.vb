' Fills the main form's rate grid for the month in lblMonth and builds the download status text.
' DispRateData picks a display mode from which of three buttons is hidden and which max radio
' button is checked, then calls DispRate for the per-hotel listing or DispMaxRate for one of six
' rate folders. Both loaders set the date headers, reload the group lists, collect rows into the
' shared hlArry and hlLen through the AddRow helpers, and copy them into grdRate with colors from
' RowColorArry. getTimeStamp returns either progress parsed from M*rtp file names in the Par
' folder or the last update time from TimeStampFile, and switches TimerDownload on or off to
' match. Every method runs under On Error Resume Next, so a failing step is skipped rather than
' raised.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Threading
Imports System.Runtime.InteropServices
Partial Public Class FormMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Columns colDay1 to colDay31 get offsets 0 to 30 from the first day of the month, made by
	''' appending "/01" to the year/month text in lblMonth; if that text does not parse, StartDay
	''' keeps its default value and the calls still run.
	''' </summary>
	Private Sub SetDateHeader()
		
		On Error Resume Next
		Dim StartDay As Date
		
		StartDay = DateValue(lblMonth.Text & "/01")
		
		Call SetRateCol(colDay1, StartDay, 0)
		Call SetRateCol(colDay2, StartDay, 1)
		Call SetRateCol(colDay3, StartDay, 2)
		Call SetRateCol(colDay4, StartDay, 3)
		Call SetRateCol(colDay5, StartDay, 4)
		Call SetRateCol(colDay6, StartDay, 5)
		Call SetRateCol(colDay7, StartDay, 6)
		Call SetRateCol(colDay8, StartDay, 7)
		Call SetRateCol(colDay9, StartDay, 8)
		Call SetRateCol(colDay10, StartDay, 9)
		
		Call SetRateCol(colDay11, StartDay, 10)
		Call SetRateCol(colDay12, StartDay, 11)
		Call SetRateCol(colDay13, StartDay, 12)
		Call SetRateCol(colDay14, StartDay, 13)
		Call SetRateCol(colDay15, StartDay, 14)
		Call SetRateCol(colDay16, StartDay, 15)
		Call SetRateCol(colDay17, StartDay, 16)
		Call SetRateCol(colDay18, StartDay, 17)
		Call SetRateCol(colDay19, StartDay, 18)
		Call SetRateCol(colDay20, StartDay, 19)
		
		Call SetRateCol(colDay21, StartDay, 20)
		Call SetRateCol(colDay22, StartDay, 21)
		Call SetRateCol(colDay23, StartDay, 22)
		Call SetRateCol(colDay24, StartDay, 23)
		Call SetRateCol(colDay25, StartDay, 24)
		Call SetRateCol(colDay26, StartDay, 25)
		Call SetRateCol(colDay27, StartDay, 26)
		Call SetRateCol(colDay28, StartDay, 27)
		Call SetRateCol(colDay29, StartDay, 28)
		Call SetRateCol(colDay30, StartDay, 29)
		
		Call SetRateCol(colDay31, StartDay, 30)
		
	End Sub
	
	Private Sub DispRateData()
		'ボタン押し下げ状態によって、画面表示モードが変更される
		
		'非表示：全表示
		'表示時：最高料金(プランMAX->部屋MAX->人員MAX->施設MAXに切り替え)
		
		On Error Resume Next
		
		Dim DispMode As Integer
		
		DispMode = 0
		
		' While StartDispMode is set, the grid is not redrawn and the timestamp label is not
		' refreshed.
		If StartDispMode = True Then Exit Sub
		
		' The hidden button marks the active mode: btnDispAllplan hidden gives 0, btnMinDisp
		' hidden gives 1, btnMaxDisp hidden gives 2; Select Case True takes the first match, and
		' if none is hidden the mode stays 0.
		Select Case True
			Case btnDispAllplan.Visible = False
				DispMode = 0
			Case btnMinDisp.Visible = False
				DispMode = 1
			Case btnMaxDisp.Visible = False
				DispMode = 2
		End Select
		
		' A checked max radio button adds 10, 20 or 30 to a nonzero mode, giving the codes that
		' DispMaxRate maps to folders; for example btnMaxDisp hidden with radRoomMax checked gives
		' 2 + 20 = 22. Mode 0 ignores the radios.
		Select Case True
			Case radHotelMax.Checked = True
				If DispMode <> 0 Then DispMode = DispMode + 10
			Case radRoomMax.Checked = True
				If DispMode <> 0 Then DispMode = DispMode + 20
			Case radPsnMax.Checked = True
				If DispMode <> 0 Then DispMode = DispMode + 30
		End Select
		
		If DispMode = 0 Then
			Call DispRate()
		Else
			Call DispMaxRate(DispMode)
		End If
		
		' Both loaders hide the grid and suspend layout while loading, so the grid is shown and
		' layout resumed here after either one.
		grdRate.Visible = True
		panelScanDisp.Visible = False
		Me.ResumeLayout()
		grdRate.ResumeLayout()
		lblTimeStamp.Text = getTimeStamp
		
	End Sub
	
	Private Function getTimeStamp() As String
		On Error Resume Next
		
		Dim StampStr As String
		Dim TmpArry() As String
		Dim FileName As String
		
		Dim RateTotal, TotalFileCnt As Integer
		Dim FileNum As Integer
		Dim DoneNum As Integer
		Dim RateParOld As Integer
		Dim StreamR As StreamReader
		Dim lblPB, lblPrg As System.Windows.Forms.Label
		
		FileNum = 0
		DoneNum = 0
		
		ReDim TmpArry(-1)
		
		' Top 40 is the empty position of each bar; a bar fills by moving its label upward, so
		' every slot starts empty before the files are read.
		lblPrg1.Top = 40
		lblPrg2.Top = 40
		lblPrg3.Top = 40
		lblPrg4.Top = 40
		lblPrg5.Top = 40
		lblPrg6.Top = 40
		lblPrg7.Top = 40
		lblPrg8.Top = 40
		lblPrg9.Top = 40
		lblPrg10.Top = 40
		
		If Dir(ApplicationDir & "\Par", FileAttribute.Directory) <> "" Then
			
			FileName = Dir(ApplicationDir & "\Par\M*rtp", FileAttribute.Normal)
			
			If FileName = "" Then
				' Without M*rtp files, as without the Par folder, nothing is being fetched and the
				' last update time is returned. Otherwise the progress text is returned and
				' TimerDownload stays enabled.
				GoTo PAR_END
			End If
			
			Do While FileName <> ""
				FileName = FileName.Replace(".rtp", "")
				' A name such as M01-3-10-25-100 splits into the slot prefix, files done (3),
				' total files (10), and the two numbers whose ratio gives the slot percentage (25
				' of 100).
				TmpArry = FileName.Split("-"c)
				
				' Padding to five elements keeps indexes 1 to 4 in range when a name has fewer
				' parts.
				ReDim Preserve TmpArry(4)
				
				DoneNum = DoneNum + Val(TmpArry(1))
				TotalFileCnt = TotalFileCnt + Val(TmpArry(2))
				If Val(TmpArry(4)) = 0 Then
					RateParOld = 40
					RateTotal = 0
				Else
					' The bar top runs from 40 at 0% to 0 at 100%: with 25 of 100, Top is 40 -
					' 40*25/100 = 30 and RateTotal is 25.
					RateParOld = 40 - 40 * Val(TmpArry(3)) / Val(TmpArry(4))
					RateTotal = Int(Val(TmpArry(3)) * 100 / Val(TmpArry(4)))
				End If
				
				' The first three characters pick one of ten slots, M01 to M10, each with its own
				' bar label and text label.
				Select Case Mid(FileName, 1, 3)
					Case "M01"
						lblPrg1.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB1
							lblPrg = lblPrg1
						Else
							lblPB = lblPrg1
							lblPrg = lblPB1
						End If
					Case "M02"
						lblPrg2.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB2
							lblPrg = lblPrg2
						Else
							lblPB = lblPrg2
							lblPrg = lblPB2
						End If
					Case "M03"
						lblPrg3.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB3
							lblPrg = lblPrg3
						Else
							lblPB = lblPrg3
							lblPrg = lblPB3
						End If
					Case "M04"
						lblPrg4.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB4
							lblPrg = lblPrg4
						Else
							lblPB = lblPrg4
							lblPrg = lblPB4
						End If
					Case "M05"
						lblPrg5.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB5
							lblPrg = lblPrg5
						Else
							lblPB = lblPrg5
							lblPrg = lblPB5
						End If
					Case "M06"
						lblPrg6.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB6
							lblPrg = lblPrg6
						Else
							lblPB = lblPrg6
							lblPrg = lblPB6
						End If
					Case "M07"
						lblPrg7.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB7
							lblPrg = lblPrg7
						Else
							lblPB = lblPrg7
							lblPrg = lblPB7
						End If
					Case "M08"
						lblPrg8.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB8
							lblPrg = lblPrg8
						Else
							lblPB = lblPrg8
							lblPrg = lblPB8
						End If
					Case "M09"
						lblPrg9.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB9
							lblPrg = lblPrg9
						Else
							lblPB = lblPrg9
							lblPrg = lblPB9
						End If
					Case "M10"
						lblPrg10.Top = RateParOld
						If RateTotal < 35 Then
							lblPB = lblPB10
							lblPrg = lblPrg10
						Else
							lblPB = lblPrg10
							lblPrg = lblPB10
						End If
				End Select
				lblPB.Text = Format(RateTotal, "0") & "%"
				lblPrg.Text = ""
				' Dir with no arguments returns the next match of the M*rtp pattern opened above.
				FileName = Dir
			Loop 
		Else
			GoTo PAR_END
		End If
		pnlProgress.Visible = True
		
		If TotalFileCnt = 0 Then
			lblPrg0.Top = 40
			lblPrg0.Text = ""
		Else
			' The overall bar uses the summed counts: 3 done of 10 gives RateTotal 30 and Top 40 -
			' 12 = 28, and since 30 is below 35 the text "30%" goes to lblPB0.
			RateTotal = DoneNum * 100 / TotalFileCnt
			lblPrg0.Top = 40 - 40 * DoneNum / TotalFileCnt
			If RateTotal < 35 Then
				lblPB0.Text = Format(Int(RateTotal), "0") & "%"
				lblPrg0.Text = ""
			Else
				lblPB0.Text = ""
				lblPrg0.Text = Format(Int(RateTotal), "0") & "%"
			End If
		End If
		
		'1ファイル取得毎にカウントし、画面に表示
		StampStr = Format(DoneNum * 100 / TotalFileCnt, "0.0")
		StampStr = "データ取得中[" & StampStr & "%]"
		
		' In this method the timer is switched off only at PAR_END, once a last-update time has
		' been read.
		TimerDownload.Enabled = True
		
		getTimeStamp = StampStr
		
		Exit Function
		
PAR_END: 
		
		' A TimeStampFile that is named but absent yields an empty status.
		If TimeStampFile <> "" And Dir(TimeStampFile, FileAttribute.Normal) = "" Then
			getTimeStamp = ""
			Exit Function
		End If
		
		' Only the first line is used, read in the system default encoding.
		StreamR = New StreamReader(TimeStampFile, System.Text.Encoding.Default)
		StampStr = StreamR.ReadLine
		StreamR.Close()
		
		
		' The StartMoniterFile marker takes precedence over the stored time; in that case the
		' progress panel and timer are left as they are.
		If Dir(StartMoniterFile, FileAttribute.Normal) <> "" Then
			StampStr = "データ取得中 [開始待ち]"
		ElseIf StampStr <> "" Then 
			StampStr = "最終更新日時 [" & StampStr & "]"
			pnlProgress.Visible = False
			TimerDownload.Enabled = False
		End If
		
		getTimeStamp = StampStr
	End Function
	
	Private Sub DispMaxRate(ByVal DispMode As Integer)
		
		On Error Resume Next
		
		Dim tmpDirPath As String
		Dim tmpFileName, tmpFileNameH As String
		Dim tmpRateFile As String
		Dim RateData() As String
		Dim RateDataH() As String
		
		Dim cntRow As Integer
		Dim cntZ As Integer
		Dim cntRetry As Integer
		
		
		ReDim Preserve RateData(40)
		ReDim Preserve RateDataH(40)
		
		If StartDispMode = True Then Exit Sub
		
		Select Case DispMode
			' Each code maps to its own folder under ApplicationDir, followed by the month text
			' with slashes removed and the prefecture name.
			Case 11 : tmpDirPath = ApplicationDir & "\nhcal\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\"
			Case 12 : tmpDirPath = ApplicationDir & "\xhcal\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\"
				
			Case 21 : tmpDirPath = ApplicationDir & "\nrcal\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\"
			Case 22 : tmpDirPath = ApplicationDir & "\txrcal\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\"
				
			Case 31 : tmpDirPath = ApplicationDir & "\npcal\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\"
			Case 32 : tmpDirPath = ApplicationDir & "\xpcal\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\"
				
		End Select
		
		If StartDispMode = True Then Exit Sub
		
		' The scan panel is shown and DoEvents lets it paint before the grid is hidden and layout
		' suspended for the load.
		panelScanDisp.Visible = True
		Application.DoEvents()
		
		grdRate.Visible = False
		
		Me.SuspendLayout()
		grdRate.SuspendLayout()
		
		'日付ヘッダをセット
		Call SetDateHeader()
		'部屋グループ
		Call LoadRoomGrpList()
		'プラングループ
		Call LoadPlanGrpList()
		
		Call PutProgramSetting()
		
		' Nothing in this method raises hlLen except the AddRowMaxRateData calls, so after the
		' loop it counts only rows added by this scan.
		hlLen = 0
		
		'グリッドクリア
		grdRate.Rows.Clear()
		
		If chkDispHotelName.Enabled = True AndAlso chkDispHotelName.Checked = True AndAlso cmbHotelName.Text <> "-" Then
			' The hotel code is the text before the first space of the combo entry, prefixed with
			' "c" to match file names.
			tmpFileNameH = "c" & Mid(cmbHotelName.Text, 1, InStr(cmbHotelName.Text, " ") - 1)
		Else
			tmpFileNameH = ""
		End If
		
		If (chkDispRoomGrp.Enabled = True AndAlso chkDispRoomGrp.Checked = True AndAlso cmbRoomGrp.Text <> "") And cmbRoomGrp.Text <> "-" Then
			tmpFileName = "_Rm-_*" & cmbRoomGrp.Text
		Else
			tmpFileName = ""
		End If
		
		' The filters combine into one Dir wildcard; for example hotel "123 Name", room group A
		' and person count 2 give the folder path followed by c123*_Rm-_*A*_Ps-_2_*.txm.
		If chkDispPsn.Enabled = True AndAlso chkDispPsn.Checked = True Then
			tmpRateFile = tmpDirPath & tmpFileNameH & "*" & tmpFileName & "*_Ps-_" & cmbPsn.Text & "_*.txm"
		Else
			tmpRateFile = tmpDirPath & tmpFileNameH & "*" & tmpFileName & "*.txm"
		End If
		
		tmpRateFile = Dir(tmpRateFile, FileAttribute.Normal)
		Do While tmpRateFile <> ""
			' Names containing .ttt are skipped; any other file is tried up to four times
			' (cntRetry 0 to 3), sleeping 300 ms after each failed attempt.
			If InStr(tmpRateFile, ".ttt") = 0 Then
				cntRetry = 0
				Do 
					If AddRowMaxRateData((tmpDirPath & tmpRateFile), "") = True Then Exit Do
					Threading.Thread.Sleep(300)
					cntRetry = cntRetry + 1
				Loop While cntRetry <= 3
			End If
			tmpRateFile = Dir()
		Loop 
		
		grdRate.RowCount = hlLen
		
		For cntRow = 0 To hlLen - 1
			For cntZ = 0 To 40
				' A cell may hold "rate$extra". The part before "$" goes to column cntZ and the
				' part after goes to column cntZ+31. A cell without "$" leaves the second part
				' empty.
				If InStr(hlArry(cntZ, cntRow), "$") <> 0 Then
					RateData(cntZ) = Mid(hlArry(cntZ, cntRow), 1, InStr(hlArry(cntZ, cntRow), "$") - 1)
					RateDataH(cntZ) = Mid(hlArry(cntZ, cntRow), InStr(hlArry(cntZ, cntRow), "$") + 1)
				Else
					RateData(cntZ) = hlArry(cntZ, cntRow)
					RateDataH(cntZ) = ""
				End If
			Next 
			' When btnDispAllplan is visible, descriptive columns are blanked by max level: person
			' max clears 1 to 4, room max clears 1, 2 and 5, hotel max clears 1 to 5.
			If btnDispAllplan.Visible = True Then
				Select Case True
					Case radPsnMax.Checked = True
						RateData(1) = ""
						RateData(2) = ""
						RateData(3) = ""
						RateData(4) = ""
					Case radRoomMax.Checked = True
						RateData(1) = ""
						RateData(2) = ""
						RateData(5) = ""
					Case radHotelMax.Checked = True
						RateData(1) = ""
						RateData(2) = ""
						RateData(3) = ""
						RateData(4) = ""
						RateData(5) = ""
				End Select
			End If
			
			'日付以降をセット
			For cntZ = 0 To 9
				grdRate.Item(cntZ, cntRow).Value = RateData(cntZ)
			Next 
			
			' Columns 10 to 40 are the 31 day columns; each day's second part goes to the column
			' 31 places to the right (41 to 71), and its color comes from RowColorArry at the same
			' column and row.
			For cntZ = 10 To 40
				grdRate.Item(cntZ, cntRow).Value = RateData(cntZ)
				grdRate.Item(cntZ + 31, cntRow).Value = RateDataH(cntZ)
				grdRate.Item(cntZ, cntRow).Style.BackColor = RowColorArry(cntZ, cntRow)
			Next 
			
		Next 
		
		grdRate.Visible = True
		panelScanDisp.Visible = False
		
		Me.ResumeLayout()
		grdRate.ResumeLayout()
		
	End Sub
	
	Private Sub DispRate()
		On Error Resume Next
		
		Dim tmpDirPath As String
		Dim tmpHotelName, tmpPsn, tmpRoomGrp, tmpPlanGrp, tmpMeal, tmpMealName As String
		Dim tmpRateFile As String
		Dim tmpRateData() As String
		Dim tmpHotel As String
		Dim tmpNoDispPref As String
		Dim tmpNoDispArea As String
		Dim tmpHotelCd As String
		
		Dim cntHotel, cntRate As Integer
		Dim cntZ As Integer
		Dim cntPref, cntArea As Integer
		
		tmpMealName = ""
		tmpMeal = ""
		tmpRoomGrp = ""
		tmpPlanGrp = ""
		tmpPsn = ""
		ReDim tmpRateData(41)
		tmpNoDispPref = ""
		tmpNoDispArea = ""
		
		' Hotels outside the chosen prefecture (column 2), or whose area text (column 3) lacks the
		' chosen area, are collected as ",code," entries so the InStr checks below match whole
		' codes: ",12," is not found in ",123,".
		If chkPref.Checked = True And cmbPref.Text <> "全て" Then
			For cntPref = 0 To HotelListLen - 1
				If HotelList(2, cntPref) <> cmbPref.Text Then
					tmpNoDispPref = tmpNoDispPref & "," & HotelList(0, cntPref) & ","
				End If
			Next 
		End If
		If chkArea.Checked = True And cmbArea.Text <> "全て" Then
			For cntArea = 0 To HotelListLen - 1
				If InStr(HotelList(3, cntArea), cmbArea.Text) = 0 Then
					tmpNoDispArea = tmpNoDispArea & "," & HotelList(0, cntArea) & ","
				End If
			Next 
		End If
		
		' hlArry is cut back to one column and hlLen reset; only the AddRowRateData calls below
		' raise hlLen before it becomes the row count.
		ReDim Preserve hlArry(41, 0)
		hlLen = 0
		
		Select Case True
			Case radPsnMax.Checked = True
				DispMaxflg = True
			Case radRoomMax.Checked = True
				DispMaxflg = True
			Case radHotelMax.Checked = True
				DispMaxflg = True
			Case Else
				DispMaxflg = False
		End Select
		
		panelScanDisp.Visible = True
		Application.DoEvents()
		
		grdRate.Visible = False
		
		Me.SuspendLayout()
		grdRate.SuspendLayout()
		
		Call SetDateHeader()
		
		'部屋グループ
		Call LoadRoomGrpList()
		'プラングループ
		Call LoadPlanGrpList()
		
		Call PutProgramSetting()
		
		'グリッドクリア
		grdRate.Rows.Clear()
		
		'区切り初期化
		For cntZ = 1 To 31
			MinRate(cntZ) = ""
			MaxRate(cntZ) = ""
		Next 
		
		If chkDispPsn.Checked = False Then
			tmpPsn = ""
		Else
			tmpPsn = "*_Ps-_" & cmbPsn.Text & "_"
		End If
		
		'施設を指定
		If chkDispHotelName.Checked = False Or cmbHotelName.Text = "-" Then
			tmpHotel = ""
		Else
			tmpHotel = Mid(cmbHotelName.Text, 1, InStr(cmbHotelName.Text, " ") - 1)
		End If
		
		'食事項目
		If chkDispMeal.Checked = False Then
			tmpMeal = ""
		Else
			Select Case CmbMeal.Text
				Case "素泊"
					tmpMeal = "*_mRC_"
				Case "朝食"
					tmpMeal = "*_mBF_"
				Case "夕食"
					tmpMeal = "*_mDN_"
				Case "朝夕"
					tmpMeal = "*_mBF_mDN_"
				Case Else
					tmpMeal = ""
			End Select
		End If
		
		'プラングループ
		If chkDispPlanGrp.Checked = True And CmbPlanGrp.Text <> "" And CmbPlanGrp.Text <> "-" Then
			tmpPlanGrp = "_Pg_" & CmbPlanGrp.Text
		End If
		
		'部屋グループ
		If chkDispRoomGrp.Checked = True And cmbRoomGrp.Text <> "" And cmbRoomGrp.Text <> "-" Then
			
			tmpRoomGrp = "_Rg_" & cmbRoomGrp.Text
		End If
		
		' Plan and room group parts join into one wildcard piece: both give *_Pg_P_Rg_R, plan only
		' gives *_Pg_P_, room only gives *_Rg_R.
		If tmpPlanGrp <> "" Then
			If tmpRoomGrp <> "" Then
				tmpPlanGrp = "*" & tmpPlanGrp & tmpRoomGrp
			Else
				tmpPlanGrp = "*" & tmpPlanGrp & "_"
			End If
		ElseIf tmpRoomGrp <> "" Then 
			tmpPlanGrp = "*" & tmpRoomGrp
		Else
			tmpPlanGrp = ""
		End If
		
		'グループ（部屋、プラン）指定なし（"NO_GROUP"）の時は全件処理
		If My.Settings.NoGrpCheck = False Then
			tmpPlanGrp = ""
		End If
		
		For cntHotel = 0 To HotelListLen - 1
			If tmpHotel = "" OrElse tmpHotel = HotelList(0, cntHotel) Then
				
				' Each hotel gets the pattern RateCalDir, month without slashes, prefecture
				' folder, then c<code>_ followed by the person, meal and group pieces and *.txt.
				tmpDirPath = RateCalDir & "\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\c" & HotelList(0, cntHotel) & "_" & tmpPsn & tmpMeal & tmpPlanGrp & "*.txt"
				
				tmpRateFile = Dir(tmpDirPath, FileAttribute.Normal)
				
				Do While tmpRateFile <> ""
					
					' The code lies between the leading "c" and the first "_": for c123_x.txt,
					' InStr finds "_" at 5, so Mid takes 5 - 2 = 3 characters from position 2,
					' giving 123.
					tmpHotelCd = Mid(tmpRateFile, 2, InStr(tmpRateFile, "_") - 2)
					
					If chkPref.Checked = True And InStr(tmpNoDispPref, "," & tmpHotelCd & ",") <> 0 Then GoTo RATE_CONT
					If chkArea.Checked = True And InStr(tmpNoDispArea, "," & tmpHotelCd & ",") <> 0 Then GoTo RATE_CONT
					
					' _mBF_mDN_ is tested before _mBF_ and _mDN_ because it contains both; in the
					' other order a breakfast-and-dinner file would be labelled breakfast only.
					If InStr(tmpRateFile, "_mRC_") <> 0 Then
						tmpMealName = " ■素泊"
					ElseIf InStr(tmpRateFile, "_mBF_mDN_") <> 0 Then 
						tmpMealName = " ■朝夕"
					ElseIf InStr(tmpRateFile, "_mBF_") <> 0 Then 
						tmpMealName = " ■朝食"
					ElseIf InStr(tmpRateFile, "_mDN_") <> 0 Then 
						tmpMealName = " ■夕食"
					Else
						tmpMealName = ""
					End If
					
					Call AddRowRateData((RateCalDir & "\" & lblMonth.Text.Replace("/", "") & "\" & cmbPref.Text & "\" & tmpRateFile), tmpMealName)
' Excluded files jump here so the Dir enumeration still advances to the next name.
RATE_CONT: 
					tmpRateFile = Dir()
				Loop 
			End If
			
		Next 
		
		grdRate.RowCount = hlLen
		
		For cntHotel = 0 To hlLen - 1
			
			For cntRate = 0 To 40
				' Unlike DispMaxRate, cells are copied whole, with no "$" split and nothing
				' written to columns 41 to 71.
				tmpRateData(cntRate) = hlArry(cntRate, cntHotel)
			Next 
			If btnDispAllplan.Visible = True Then
				Select Case True
					Case radPsnMax.Checked = True
						tmpRateData(1) = ""
						tmpRateData(2) = ""
						tmpRateData(3) = ""
						tmpRateData(4) = ""
					Case radRoomMax.Checked = True
						tmpRateData(1) = ""
						tmpRateData(2) = ""
						tmpRateData(5) = ""
					Case radHotelMax.Checked = True
						tmpRateData(1) = ""
						tmpRateData(2) = ""
						tmpRateData(3) = ""
						tmpRateData(4) = ""
						tmpRateData(5) = ""
				End Select
			End If
			
			'日付以降をセット
			For cntRate = 0 To 9
				grdRate.Item(cntRate, cntHotel).Value = tmpRateData(cntRate)
			Next 
			
			For cntRate = 10 To 40
				grdRate.Item(cntRate, cntHotel).Value = tmpRateData(cntRate)
				grdRate.Item(cntRate, cntHotel).Style.BackColor = RowColorArry(cntRate, cntHotel)
			Next 
			
		Next 
		
	End Sub
End Class
