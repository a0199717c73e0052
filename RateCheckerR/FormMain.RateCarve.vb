' Draws the rate-history chart for the selected rate cell, and also handles some form chores:
' tooltips, starting a rate fetch and formatting the per-day columns of grdRate. DispRateCarve
' places GroupRateBox next to the current grdRate cell. For columns after the seventh it then
' calls SetRateCarveData, which reads that day's line from the row's rate file into grdRateCarve
' and calls SetCarveGraf. SetCarveGraf reads only grdRateCarve, so the column layout written there
' (date, day label, the record's first field, rate) is the contract between them. Drawing goes
' straight onto picRateCarve through CreateGraphics, so the control erases it whenever it
' repaints.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text

Imports System

Partial Public Class FormMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plots one rate per day offset, with the newest day at the right edge, and fills lblRateInfo1
    ''' to lblRateInfo4 with the maximum, the minimum, the average and a day label. Every value
    ''' comes from grdRateCarve: column 1 holds the day label, column 2 the record's first field and
    ''' column 3 the rate text.
    ''' </summary>
    Private Sub SetCarveGraf()
        On Error GoTo ErrHandle
        Dim BaseY As Integer = 12
        Dim MojitraVal As Integer = BaseY + 3
        Dim BaseSide As Integer = BaseY

        Dim g As System.Drawing.Graphics
        Dim CarveWidth As Integer
        Dim CarveHeight As Integer
        Dim StartX As Integer
        Dim StartY As Integer
        Dim EndX As Integer
        Dim EndY As Integer
        Dim NowY As Integer


        Dim MinRate As Integer
        Dim MaxRate As Integer
        Dim MaxDay As Integer
        Dim RowDay As Integer
        Dim RateRange As Integer
        Dim k As Integer
        Dim rc As Integer
        Dim fontRateS As Font
        Dim fontRate As Font
        Dim fontRateDate As Font
        Dim GrayPen As Pen
        Dim PlanPen As Pen
        Dim DataPen As Pen
        Dim SecondPen As Pen
        Dim DataArr(,) As Integer

        ' The plot area keeps BaseY on each side, plus 40 px on the right for the value labels,
        ' and 2*BaseY above and below. Example: a 364x200 picture with BaseY 12 gives an area 300
        ' wide and 152 high.
        CarveWidth = picRateCarve.Width - BaseY * 2 - 40
        CarveHeight = picRateCarve.Height - BaseY * 4
        ' Val reads the leading number of the day label, so "5日前" gives 5 and "当日  " gives 0.
        ' MaxDay comes from the last row and is the upper bound of DataArr's day index. Only index
        ' 0 of DataArr's first dimension is used.
        MaxDay = Val(grdRateCarve.Item(1, grdRateCarve.Rows.Count - 1).Value)
        ReDim DataArr(grdRateCarve.Rows.Count - 1, MaxDay)

        Dim DispRate As Integer

        MaxRate = -1
        MinRate = 999999
        Dim AvgSum As Integer
        Dim AvgCnt As Integer

        With grdRateCarve
            ' Rows are walked from the bottom up, and each row fills days 0 through its own day
            ' count, so each day keeps the rate of the topmost row that reaches it. Example: row 0
            ' is day 0 at 10000 and row 1 is day 3 at 12000. Row 1 first fills days 0 to 3 with
            ' 12000, then row 0 overwrites day 0 with 10000.
            For rc = .Rows.Count - 1 To 0 Step -1
                DispRate = Val(.Item(3, rc).Value.replace(",", ""))
                RowDay = Val(.Item(1, rc).Value)
                ' MaxRate ends as the largest rate and MinRate as the smallest nonzero rate. Zero
                ' rates count toward neither the minimum nor the average.
                If MaxRate < DispRate Then
                    MaxRate = DispRate
                End If

                If DispRate <> 0 Then
                    AvgSum = AvgSum + DispRate
                    AvgCnt = AvgCnt + 1
                    If MinRate > DispRate Then
                        MinRate = DispRate
                    End If
                End If

                For k = RowDay To 0 Step -1
                    DataArr(0, k) = DispRate
                Next k
            Next rc

        End With
        lblRateInfo1.Text = ""
        lblRateInfo2.Text = ""
        lblRateInfo3.Text = ""
        lblRateInfo4.Text = ""
        If MinRate = 999999 Then
            MinRate = 0
        End If
        If MaxRate <> 0 Then lblRateInfo1.Text = Format(MaxRate, "0,0")
        If MinRate <> 0 Then lblRateInfo2.Text = Format(MinRate, "0,0")
        ' AvgSum / AvgCnt is floating-point division, and Format rounds the result for display
        ' with thousands separators.
        If AvgCnt <> 0 Then lblRateInfo3.Text = Format(AvgSum / AvgCnt, "0,0")
        ' lblRateInfo4 gets the day label of the lowest row whose column 2 is neither "×" nor "－".
        ' If every row carries one of those marks, the label stays empty.
        For rc = grdRateCarve.Rows.Count - 1 To 0 Step -1
            Select Case grdRateCarve.Item(2, rc).Value
                Case "×"
                Case "－"
                Case Else
                    lblRateInfo4.Text = Trim(grdRateCarve.Item(1, rc).Value)
                    Exit For
            End Select
        Next

        ' When the maximum equals the minimum, the default height is kept. This happens with one
        ' distinct rate, or with no nonzero rate at all, where both end at 0.
        If MaxRate <> MinRate Then
            ' The plot height is stretched by max/(max-min) so the rate range fills the box. For
            ' example, with Height 200, max 12000 and min 10000: CarveHeight = 200*6*0.65-48 =
            ' 732, and RateRange = 2000.
            CarveHeight = picRateCarve.Height * (MaxRate / (MaxRate - MinRate)) * 0.65 - (BaseY * 4)
        End If
        ' Refresh repaints the picture box first, which clears the previous chart before the new
        ' one is drawn on the Graphics from CreateGraphics.
        picRateCarve.Refresh()
        g = picRateCarve.CreateGraphics()

        RateRange = MaxRate - MinRate
        fontRateS = New Font("ＭＳ Ｐゴシック", 9)
        fontRate = New Font("ＭＳ Ｐゴシック", 7.5)
        fontRateDate = New Font("ＭＳ Ｐゴシック", 8)
        GrayPen = New Pen(Color.Gray, 2)
        Dim baseC As Integer = BaseY - 3
        SecondPen = New Pen(Color.LightPink, 2)
        DataPen = New Pen(Color.Red, 2)
        Dim DataPenSmall As Pen = New Pen(Color.Red, 2)
        PlanPen = New Pen(Color.Red, 1)


        ' Draws one light-gray horizontal line and one value label per nonzero day. Days that
        ' share a rate are drawn over each other at the same height.
        For k = 0 To MaxDay
            If DataArr(0, k) = 0 Then
                Continue For
            End If
            ' y = CarveHeight - (rate - RateRange) * CarveHeight / min, which puts the largest rate at y
            ' 0. Using the numbers above, 10000 maps to 732 - 8000*0.0732 ≈ 146, plus BaseY.
            NowY = CarveHeight - ((DataArr(0, k) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            g.DrawLine(System.Drawing.Pens.LightGray, 0 + BaseY, NowY + BaseY, CarveWidth + BaseY, NowY + BaseY)
            g.DrawString(DataArr(0, k), fontRateDate, System.Drawing.Brushes.Black, CarveWidth + 20, NowY + BaseSide - 5)
        Next k
        ' Pink segments join day k to the older day k+1 only when both rates are nonzero, so a
        ' zero rate leaves a gap in the line.
        For k = 0 To MaxDay - 1
            If DataArr(0, k + 1) = 0 Then
                Continue For
            End If
            StartY = CarveHeight - ((DataArr(0, k) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            EndY = CarveHeight - ((DataArr(0, (k + 1)) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            ' Day 0 sits at the right edge and day MaxDay at the left. With CarveWidth 300 and
            ' MaxDay 30, each day is 10 px. The 40 px kept right of CarveWidth holds the rate
            ' labels drawn at CarveWidth + 20.
            StartX = CarveWidth - (k * (CarveWidth / MaxDay))
            EndX = CarveWidth - ((k + 1) * (CarveWidth / MaxDay))
            If DataArr(0, k) <> 0 Then g.DrawLine(SecondPen, StartX + BaseY, StartY + BaseY, EndX + BaseY, EndY + BaseY)
        Next k

        ' Marks each nonzero day with a small red ellipse. Each branch of the If below draws the
        ' same ellipse at the same place.
        For k = 0 To MaxDay
            If DataArr(0, k) = 0 Then
                Continue For
            End If
            StartY = CarveHeight - ((DataArr(0, k) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            EndY = CarveHeight - ((DataArr(0, (k + 1)) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            StartX = CarveWidth - (k * (CarveWidth / MaxDay))
            EndX = CarveWidth - ((k + 1) * (CarveWidth / MaxDay))
            If k = MaxDay - 1 Then
                g.DrawEllipse(DataPen, StartX + baseC, StartY + baseC + 1, 1, 2)
            ElseIf StartY = EndY Then
                If k = 1 Then
                    g.DrawEllipse(DataPen, StartX + baseC, StartY + baseC + 1, 1, 2)
                Else
                    g.DrawEllipse(DataPen, StartX + baseC, StartY + baseC + 1, 1, 2)
                End If
            Else
                g.DrawEllipse(DataPen, StartX + baseC, StartY + baseC + 1, 1, 2)
            End If
            ' When this day's point is lower than the older one, the label goes 16 px below it.
            ' Otherwise it goes at the point. An unchanged rate gets no label except at MaxDay -
            ' 1.
            If k = 0 Then
                If StartY > EndY Then
                    g.DrawString("当日", fontRate, System.Drawing.Brushes.Black, StartX, StartY + 16)
                ElseIf StartY < EndY Then
                    g.DrawString("当日", fontRate, System.Drawing.Brushes.Black, StartX, StartY)
                End If
            ElseIf StartY > EndY Then
                g.DrawString(Format(k, "0") & "日前", fontRate, System.Drawing.Brushes.Black, StartX, StartY + 16)
            ElseIf StartY < EndY Then
                g.DrawString(Format(k, "0") & "日前", fontRate, System.Drawing.Brushes.Black, StartX, StartY)
            ElseIf k = MaxDay - 1 Then
                g.DrawString(Format(k, "0") & "日前", fontRate, System.Drawing.Brushes.Black, StartX, StartY)
            End If
        Next k


        g.Dispose()
        fontRate.Dispose()
        fontRateS.Dispose()
        fontRateDate.Dispose()
        GrayPen.Dispose()
        SecondPen.Dispose()
        DataPen.Dispose()
        DataPenSmall.Dispose()
        PlanPen.Dispose()
        Exit Sub
' Any runtime error jumps here, and Resume Next continues with the statement after the one that
' failed. The failing step is skipped and drawing carries on.
ErrHandle:  '例外処理
        Resume Next
    End Sub
    ''' <summary>
    ''' Draws a second form of the chart. Pink segments join neighboring days when the older one is
    ''' nonzero, and gray dots mark day 0, day MaxDay-1 and both ends of every segment whose rate
    ''' changes. Labels pair "当日" with day 0's rate, and "～N日" with the rate at the older end of
    ''' each changed segment and of the last one. It uses 10 px margins and a 0.6 height factor
    ''' instead of 12 px and 0.65, and it fills no summary labels.
    ''' </summary>
    Private Sub SetCarveGraf2()
        On Error GoTo ErrHandle
        Dim BaseSide As Integer = 10
        Dim baseC As Integer = BaseSide - 1
        Dim MojitraVal As Integer = BaseSide + 3
        Dim MojitraValX As Integer = BaseSide - 2

        Dim g As System.Drawing.Graphics
        Dim CarveWidth As Integer
        Dim CarveHeight As Integer
        Dim StartX As Integer
        Dim StartY As Integer
        Dim EndX As Integer
        Dim EndY As Integer


        Dim MinRate As Integer
        Dim MaxRate As Integer
        Dim MaxDay As Integer
        Dim RowDay As Integer
        Dim RateRange As Integer
        Dim y As Integer
        Dim z As Integer
        Dim rc As Integer
        Dim fontRateS As Font
        Dim fontRate As Font
        Dim GrayPen As Pen
        Dim DataArr(,) As Integer

        CarveWidth = picRateCarve.Width - BaseSide * 2 - 40
        CarveHeight = picRateCarve.Height - BaseSide * 4
        MaxDay = Val(grdRateCarve.Item(1, grdRateCarve.Rows.Count - 1).Value)
        ReDim DataArr(grdRateCarve.Rows.Count - 1, MaxDay)

        Dim DispRate As Integer

        MaxRate = -1
        MinRate = 999999

        ' Uses the same bottom-up fill as SetCarveGraf: each row sets days 0 through its day
        ' count, and the topmost row wins.
        For rc = grdRateCarve.Rows.Count - 1 To 0 Step -1
            DispRate = Val(grdRateCarve.Item(3, rc).Value.replace(",", ""))
            RowDay = Val(grdRateCarve.Item(1, rc).Value)
            If MaxRate < DispRate Then
                MaxRate = DispRate
            End If

            ' Zero rates are kept out of the minimum. No average is taken here.
            If DispRate <> 0 And MinRate > DispRate Then
                MinRate = DispRate
            End If

            For z = RowDay To 0 Step -1
                DataArr(0, z) = DispRate
            Next z
        Next rc

        If MaxRate <> MinRate Then
            CarveHeight = (picRateCarve.Height * (MaxRate / (MaxRate - MinRate))) * 0.6 - (BaseSide * 4)
        End If
        picRateCarve.Refresh()
        g = picRateCarve.CreateGraphics()

        RateRange = MaxRate - MinRate
        fontRateS = New Font("ＭＳ Ｐゴシック", 9)
        fontRate = New Font("ＭＳ Ｐゴシック", 7)
        GrayPen = New Pen(Color.Gray, 2)

        For y = 0 To MaxDay - 1
            If DataArr(0, y + 1) = 0 Then
                Continue For
            End If
            StartY = CarveHeight - ((DataArr(0, y) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            EndY = CarveHeight - ((DataArr(0, (y + 1)) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            StartX = CarveWidth - (y * (CarveWidth / MaxDay))
            EndX = CarveWidth - ((y + 1) * (CarveWidth / MaxDay))
            g.DrawLine(System.Drawing.Pens.Pink, StartX + BaseSide, StartY + BaseSide, EndX + BaseSide, EndY + BaseSide)
            If y = 0 Then
                g.DrawEllipse(GrayPen, StartX + baseC, StartY + baseC, 2, 2)
            ElseIf y = MaxDay - 1 Then
                g.DrawEllipse(GrayPen, StartX + baseC, StartY + baseC, 2, 2)
            ElseIf StartY <> EndY Then
                g.DrawEllipse(GrayPen, StartX + baseC, StartY + baseC, 2, 2)
                g.DrawEllipse(GrayPen, EndX + baseC, EndY + baseC, 2, 2)
            End If
        Next y

        For z = 0 To MaxDay - 1
            If DataArr(0, z + 1) = 0 Then
                Continue For
            End If
            StartY = CarveHeight - ((DataArr(0, z) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            EndY = CarveHeight - ((DataArr(0, (z + 1)) - RateRange) * (CarveHeight / (MaxRate - RateRange)))
            StartX = CarveWidth - (z * (CarveWidth / MaxDay))
            EndX = CarveWidth - ((z + 1) * (CarveWidth / MaxDay))
            ' Labels sit MojitraVal px right of the point, with the day text slightly above the
            ' rate text. For z = 4 with a changed rate, "～5日" and day 5's rate are drawn at the
            ' segment's older end.
            If z = 0 Then
                g.DrawString("当日", fontRate, System.Drawing.Brushes.Black, StartX + MojitraVal, StartY + MojitraValX - 3)
                g.DrawString(DataArr(0, z), fontRateS, System.Drawing.Brushes.Black, StartX + MojitraVal, StartY + MojitraValX + 6)
            ElseIf z = MaxDay - 1 Then
                g.DrawString("～" & Format(z + 1, "0") & "日", fontRate, System.Drawing.Brushes.Black, EndX + MojitraVal, EndY + MojitraValX - 3)
                g.DrawString(DataArr(0, (z + 1)), fontRateS, System.Drawing.Brushes.Black, EndX + MojitraVal, EndY + MojitraValX + 6)
            ElseIf StartY <> EndY Then
                g.DrawString("～" & Format(z + 1, "0") & "日", fontRate, System.Drawing.Brushes.Black, EndX + MojitraVal, EndY + MojitraValX - 3)
                g.DrawString(DataArr(0, (z + 1)), fontRateS, System.Drawing.Brushes.Black, EndX + MojitraVal, EndY + MojitraValX + 6)
            End If
        Next z

        g.Dispose()
        fontRate.Dispose()
        fontRateS.Dispose()
        GrayPen.Dispose()
        Exit Sub
ErrHandle:  '例外処理
        Resume Next
    End Sub
    ''' <summary>
    ''' Loads the rate history for the selected grdRate cell into grdRateCarve and redraws the
    ''' chart. Hotel, plan and room labels come from the current row, and the rates come from one
    ''' line of the file named in column 6.
    ''' </summary>
    Private Sub SetRateCarveData()
        On Error Resume Next
        Dim SpData() As String
        Dim CsvData As String
        Dim BfName As String
        Dim TmpDay As Date
        Dim ArrData() As String
        Dim FileData As String
        Dim FileName As String
        Dim rPerson As Integer
        Dim LineNo As Double
        Dim i As Integer
        Dim j As Integer
        Dim SrcDate As Date

        LinkHotelName.Text = grdRate.Item(0, grdRate.CurrentCell.RowIndex).Value
        If btnDispAllplan.Visible = False Then
            LinkPlanName.Text = grdRate.Item(2, grdRate.CurrentCell.RowIndex).Value
            LinkRoomName.Text = grdRate.Item(4, grdRate.CurrentCell.RowIndex).Value
            LinkPlanCode = grdRate.Item(8, grdRate.CurrentCell.RowIndex).Value
            LinkRoomCode = grdRate.Item(9, grdRate.CurrentCell.RowIndex).Value
        Else
            ' In the all-plan view, the cell 31 columns to the right of the selected one holds
            ' "|"-separated text. Its second and third parts are "code:name" for the plan and the
            ' room: text before the first colon is the code, and the rest is the name.
            BfName = grdRate.Item(grdRate.CurrentCell.ColumnIndex + 31, grdRate.CurrentCell.RowIndex).Value
            SpData = BfName.Split("|")
            ' ReDim Preserve pads the split to three elements, so text without "|" still has
            ' SpData(1) and SpData(2). They are left as Nothing, and InStr finds no colon in them,
            ' so the codes and names become empty.
            ReDim Preserve SpData(2)
            If InStr(SpData(1), ":") <> 0 Then
                LinkPlanCode = Mid(SpData(1), 1, InStr(SpData(1), ":") - 1)
                LinkPlanName.Text = Mid(SpData(1), InStr(SpData(1), ":") + 1)
            Else
                LinkPlanCode = ""
                LinkPlanName.Text = ""
            End If
            If InStr(SpData(2), ":") <> 0 Then
                LinkRoomCode = Mid(SpData(2), 1, InStr(SpData(2), ":") - 1)
                LinkRoomName.Text = Mid(SpData(2), InStr(SpData(2), ":") + 1)
            Else
                LinkRoomCode = ""
                LinkRoomName.Text = ""
            End If
        End If

        ' Per-room mode multiplies rates by the person count in column 5, but only outside the
        ' all-plan view. Per-person mode uses 1, and a zero or unreadable count also falls back to
        ' 1.
        If radRateRoom.Checked = True Then
            lblRateMode.Text = "※一室当り料金"
            rPerson = Val(grdRate.Item(5, grdRate.CurrentCell.RowIndex).Value)
        Else
            lblRateMode.Text = "※一名当り料金"
            rPerson = 1
        End If
        If rPerson = 0 Then rPerson = 1
        ' The target date is built from the month label and the trimmed column header. Val of that
        ' header also gives the day number used to pick the file line below.
        lblRateDate.Text = lblMonth.Text & "/" & Trim(grdRate.Columns.Item(grdRate.CurrentCell.ColumnIndex).HeaderCell.Value)
        SrcDate = DateValue(lblRateDate.Text)
        FileName = grdRate.Item(6, grdRate.CurrentCell.RowIndex).Value
        Dim RateFile As System.IO.StreamReader
        RateFile = New StreamReader(FileName, Encoding.Default)

        ' The first five lines are skipped. The loop then reads as many lines as the header's day
        ' number, so day 5 ends on the tenth line. Each line read is cut at "$", but only the last
        ' one is kept.
        CsvData = RateFile.ReadLine()
        CsvData = RateFile.ReadLine()
        CsvData = RateFile.ReadLine()
        CsvData = RateFile.ReadLine()
        CsvData = RateFile.ReadLine()
        For LineNo = 0 To Val(grdRate.Columns.Item(grdRate.CurrentCell.ColumnIndex).HeaderCell.Value) - 1
            CsvData = RateFile.ReadLine()
            If InStr(CsvData, "$") <> 0 Then
                CsvData = Mid(CsvData, 1, InStr(CsvData, "$") - 1)
            End If
        Next
        RateFile.Close()
        grdRateCarve.Rows.Clear()

        ' The kept line holds "#"-separated records of "|"-separated fields: field 0 goes to grid
        ' column 2, field 1 is the rate and field 2 is the date.
        SpData = CsvData.Split("#")
        For i = 0 To SpData.Length - 1
            ArrData = SpData(i).Split("|")
            ' Padding to four fields leaves missing fields as Nothing, and slot 3 then receives a
            ' copy of the rate.
            ReDim Preserve ArrData(3)
            If btnDispAllplan.Visible = False Then
                ' Commas are stripped before Val, so "12,000" becomes 12000. In per-room mode with
                ' 2 persons it becomes 24000.
                ArrData(1) = Val(ArrData(1).Replace(",", "")) * rPerson
            Else
                ArrData(1) = Val(ArrData(1).Replace(",", ""))
            End If
            ' The fields are swapped into grid column order: date, day label, field 0, rate.
            ArrData(3) = ArrData(1)
            FileData = ArrData(0)
            ArrData(0) = ArrData(2)
            ArrData(2) = FileData
            TmpDay = DateValue(ArrData(0))
            ' j counts days from the record's date to the target date, so a record three days
            ' earlier gets "3日前". A record on or after the target date gets "当日  " and j = 0.
            ' After this clamp j >= 0 always holds, so only records with an empty date are left
            ' out.
            j = DateDiff(DateInterval.Day, TmpDay, SrcDate)
            If j <= 0 Then
                ArrData(1) = "当日  "
                j = 0
            Else
                ArrData(1) = Format(j, "0") & "日前"
            End If
            If j >= 0 And ArrData(0) <> "" Then
                grdRateCarve.Rows.Add(ArrData)
            End If
        Next i

        '料金推移の描画
        SetCarveGraf()

    End Sub
    Private Sub ChangeselectRow()

    End Sub


    ''' <summary>
    ''' Refreshes the box contents without moving it.
    ''' </summary>
    Private Sub DispRateCarve()
        On Error Resume Next
        DispRateCarve(False)
    End Sub

    ''' <summary>
    ''' With md True, GroupRateBox is first moved beside the current cell. In either case its
    ''' contents are reloaded only while it is visible.
    ''' </summary>
    Private Sub DispRateCarve(ByVal md As Boolean)
        On Error Resume Next
        Dim rDisp2 As System.Drawing.Rectangle
        Dim TmpX As Integer
        Dim TmpY As Integer
        rDisp2 = grdRate.GetCellDisplayRectangle(grdRate.CurrentCell.ColumnIndex, grdRate.CurrentCell.RowIndex, False)
        If md = True Then
            ' The box is first tried 15 px left of the cell and 50 px above it. Example: cell X
            ' 40, grid Left 10 and box width 200 give -165. That fails the next check, and the box
            ' goes 15 px right of the cell instead.
            TmpX = rDisp2.X + grdRate.Left - GroupRateBox.Width - 15
            TmpY = rDisp2.Y + grdRate.Top - 50
            If TmpX <= 10 Then TmpX = rDisp2.X + rDisp2.Width + grdRate.Left + 15
            ' If the box would reach past the grid's bottom edge, it is raised to end 5 px above
            ' that edge.
            If TmpY + GroupRateBox.Height >= grdRate.Height + grdRate.Top Then TmpY = grdRate.Height + grdRate.Top - GroupRateBox.Height - 5
            GroupRateBox.Top = TmpY
            GroupRateBox.Left = TmpX
        End If

        If GroupRateBox.Visible = True Then
            ' Selecting any of the first seven columns hides the box. Any other column reloads the
            ' data for that cell and redraws.
            Select Case grdRate.CurrentCell.ColumnIndex
                Case Is = 0, Is = 1, Is = 2, Is = 3, Is = 4, Is = 5, Is = 6
                    GroupRateBox.Visible = False
                Case Else
                    Call SetRateCarveData()
            End Select
        End If
    End Sub

    Private Sub SetToolTip()
        On Error Resume Next


        ' A new ToolTip is created and registered with the form's components container. The delays
        ' are in milliseconds, and ShowAlways shows tips even while the form is inactive.
        ToolTip1 = New System.Windows.Forms.ToolTip(components)
        ToolTip1.InitialDelay = 650
        ToolTip1.ReshowDelay = 400
        ToolTip1.AutoPopDelay = 10000
        ToolTip1.ShowAlways = True

        ToolTip1.SetToolTip(Me.btnLastMonth, "前月を表示します")
        ToolTip1.SetToolTip(Me.btnNextMonth, "次月を表示する")
        ToolTip1.SetToolTip(Me.btnToday, "今月を表示する")
        ToolTip1.SetToolTip(Me.btnGetNow, "料金データを更新します")
        ToolTip1.SetToolTip(Me.radPlan, "比較対象プランとの差額を表示します")
        ToolTip1.SetToolTip(Me.radDate, "比較対象日付との差額を表示します")
        ToolTip1.SetToolTip(Me.btnSetting, "アプリケーションの基本設定")
        ToolTip1.SetToolTip(Me.btnHotelSetting, "表示対象の施設を追加・削除")
    End Sub

    ''' <summary>
    ''' Starts a rate fetch unless one already appears to be running, which is judged by the
    ''' time-stamp label containing "取得中" or by the start-monitor file existing. Dir returns an
    ''' empty string when no file matches.
    ''' </summary>
    Private Sub btnGetNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetNow.Click
        On Error Resume Next
        lblTimeStamp.Text = getTimeStamp()
        If InStr(lblTimeStamp.Text, "取得中") <> 0 OrElse Dir(ModuleSystem.StartMoniterFile) <> "" Then
            MsgBox("既に料金取得を開始しています", MsgBoxStyle.OkOnly, "RateCheckerR 料金取得中")
            Exit Sub
        End If
        ' The request file is created first. The module process is started only when CheckModule
        ' returns False.
        Call RateDateGet()
        If ModuleSystem.CheckModule() = False Then
            System.Diagnostics.Process.Start(ModuleSystem.TargetAppFile, "")
        End If
        ' The status follows the module until getTimeStamp finds its new time stamp.
        TimerDownload.Enabled = True

    End Sub
    ''' <summary>
    ''' Creates StartMoniterFile, or truncates it to zero length. Nothing is written, so the file
    ''' acts as a marker whose existence btnGetNow_Click tests. There is no handler here, so a
    ''' failure is raised to the caller, whose On Error Resume Next skips it.
    ''' </summary>
    Private Sub RateDateGet()
        Dim sw As StreamWriter
        sw = New StreamWriter(ModuleSystem.StartMoniterFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
        sw.Close()
    End Sub

    ''' <summary>
    ''' Sets up one day column of grdRate for StartDate plus cDay days. obj is late-bound under
    ''' Option Strict Off, so visible, width, HeaderText and HeaderCell resolve at run time.
    ''' </summary>
    Private Sub SetRateCol(ByVal obj As Object, ByVal StartDate As Date, ByVal cDay As Integer)
        On Error GoTo ErrHandle
        Dim nDay As Date
        nDay = StartDate.AddDays(cDay)
        ' An offset past 27 whose day of month is below 10 is treated as having rolled into the
        ' next month, and its column is hidden. Example: from the 1st of a 30-day month, cDay 30
        ' lands on the next month's 1st.
        If cDay > 27 And Val(Format(nDay, "dd")) < 10 Then
            obj.visible = False
            Exit Sub
        End If
        obj.visible = True
        ' Width and header depend on the display mode: 25 px with the day number only for RadRoom,
        ' 50 px with the day and WeekStr text for radRate, and 67 px with wider padding otherwise.
        Select Case True
            Case RadRoom.Checked = True
                obj.width = 25
                obj.HeaderText = Format(nDay, "dd")
            Case radRate.Checked = True
                obj.width = 50
                obj.HeaderText = " " & Format(nDay, "dd") & "" & WeekStr(Weekday(nDay))
            Case Else
                obj.width = 67
                obj.HeaderText = "   " & Format(nDay, "dd") & "" & WeekStr(Weekday(nDay))
        End Select
        ' Weekday counts Sunday as 1 by default, so Sundays take lblWeek3's color, Saturdays
        ' lblWeek2's and all other days lblWeek1's.
        Select Case Weekday(StartDate.AddDays(cDay))
            Case 1
                obj.HeaderCell.Style.BackColor = lblWeek3.BackColor
            Case 7
                obj.HeaderCell.Style.BackColor = lblWeek2.BackColor
            Case Else
                obj.HeaderCell.Style.BackColor = lblWeek1.BackColor
        End Select
        Exit Sub
' A failing property set resumes at the next statement, so the rest of the column is still
' configured.
ErrHandle:  '例外処理
        Resume Next
    End Sub
End Class
