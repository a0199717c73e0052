' Reads one plan file into a new row of day cells and per-cell colours, appending it to the shared
' hlArry and RowColorArry grids at index hlLen. Four "label:value" header lines fill fixed slots
' in hlTmp, and a fifth quoted line gives the plan and room groups. Settings and form controls can
' filter the file out before any day line is read. Each later line becomes one column from slot 10
' upward, holding its room or rate text and a colour that compares today's rate with its history.
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any error jumps to ErrEnd, which returns False. Every other exit returns True, including
    ''' files dropped by a filter, so True means "no error", not "row added".
    ''' </summary>
    Private Function AddRowMaxRateData(ByVal FileName As String, ByVal MealStr As String) As Boolean
        Dim RoomStr As String
        Dim rTmp() As String
        Dim ListStr As String
        ' Slots 0–9 hold header data (0, 2, 4 values; 7, 8, 9 their labels; 5 the person count; 6
        ' the file path; 1 and 3 the groups). Slots 10–41 hold up to 32 day cells.
        Dim hlTmp(41) As String
        Dim ColorTmp(41) As Color

        ' A file with more than 32 day lines pushes ColPos past 41, raises an index error and
        ' lands in ErrEnd, so no row is added.
        Dim ColPos As Integer = 10
        Dim LineMaxRate As String

        Dim PlanArry() = New String() {}
        Dim tmpArry() = New String() {}
        Dim tmpPlanGrp, ThisRoomGrp, ThisSmokFlg As String
        Dim tmpRoomStr As String
        Dim DoubleUp, DoubleDw As Boolean

        Dim UpFlg, DwFlg, ChgFlg As Boolean
        DoubleUp = False
        DoubleDw = False
        tmpPlanGrp = ""
        ThisRoomGrp = ""

        On Error GoTo ErrEnd

        If MealStr <> "" Then
        End If

        Dim objStreamReader As New StreamReader(FileName, System.Text.Encoding.Default)

        ' Each header value is the text after the first colon. A non-empty line with no colon
        ' gives Mid a negative length, which raises an error and sends control to ErrEnd.
        ListStr = objStreamReader.ReadLine
        If ListStr <> "" Then
            hlTmp(0) = Mid(ListStr, InStr(ListStr, ":") + 1)
            hlTmp(7) = Mid(ListStr, 1, InStr(ListStr, ":") - 1)
        End If

        ListStr = objStreamReader.ReadLine
        If ListStr <> "" Then
            hlTmp(2) = Mid(ListStr, InStr(ListStr, ":") + 1)
            hlTmp(8) = Mid(ListStr, 1, InStr(ListStr, ":") - 1)
        End If

        ListStr = objStreamReader.ReadLine
        If ListStr <> "" Then
            hlTmp(4) = Mid(ListStr, InStr(ListStr, ":") + 1)
            hlTmp(9) = Mid(ListStr, 1, InStr(ListStr, ":") - 1)
        End If
        ListStr = objStreamReader.ReadLine
        If ListStr <> "" Then

            ' Val reads the leading number of this text (e.g. "2人" gives 2) when rates are
            ' multiplied by the person count.
            hlTmp(5) = Mid(ListStr, InStr(ListStr, ":") + 1) & "人"
        End If
        ListStr = objStreamReader.ReadLine

        ' Strips the outer quotes from "A","B": the text before "," minus its first character
        ' gives A, and the text after it minus its last character gives B.
        If InStr(ListStr, """,""") <> 0 Then
            tmpPlanGrp = Mid(ListStr, 1, InStr(ListStr, """,""") - 1)
            tmpPlanGrp = Mid(tmpPlanGrp, 2)
            ThisRoomGrp = Mid(ListStr, InStr(ListStr, """,""") + 3)
            ThisRoomGrp = Mid(ThisRoomGrp, 1, ThisRoomGrp.Length - 1)
            If tmpPlanGrp = "未振分け" Then
                tmpPlanGrp = ""
            End If

            If ThisRoomGrp = "未振分け" Then
                ThisRoomGrp = ""
            End If

            If tmpPlanGrp = "※非表示" Then
            End If

            If ThisRoomGrp = "※非表示" Then
            End If


        End If


        ' Both group values are replaced by the converted header values when group checking is on,
        ' so the quoted line only matters when NoGrpCheck is set.
        hlTmp(6) = FileName

        If My.Settings.NoGrpCheck = False Then
            tmpPlanGrp = ConvPlanGrp(hlTmp(2))
            ThisRoomGrp = ConvRoomGrp(hlTmp(4))
        End If

        hlTmp(1) = tmpPlanGrp
        ' An empty group means the file is unassigned, and these settings hide such files.
        If My.Settings.NoPlanGrpDisp = True Then
            If hlTmp(1) = "" Then
                objStreamReader.Close()
                Return True
            End If
        End If

        hlTmp(1) = hlTmp(1) & MealStr

        hlTmp(3) = ThisRoomGrp

        If My.Settings.NoRoomGrpDisp = True Then
            If hlTmp(3) = "" Then
                objStreamReader.Close()
                Return True
            End If
        End If

        ' Keeps the room group before the smoking marker is added, because the room-group filter
        ' below compares against the bare name.
        tmpRoomStr = hlTmp(3)


        ' "nonsmorking" is tested before "smorking" because the first contains the second and
        ' would otherwise be marked as smoking.
        If InStr(hlTmp(4), "禁煙") Then
            hlTmp(3) = "禁■" & hlTmp(3)
        ElseIf InStr(hlTmp(4).Replace(" ", ""), "nonsmorking") Then
            hlTmp(3) = "禁■" & hlTmp(3)
        ElseIf InStr(hlTmp(4), "喫煙") Then
            hlTmp(3) = "喫■" & hlTmp(3)
        ElseIf InStr(hlTmp(4), "smorking") Then
            hlTmp(3) = "喫■" & hlTmp(3)
        End If

        ' The smoking filter relies on the "禁■" and "喫■" prefixes added just above.
        If chkNS.Enabled = True Then
            If chkNS.Checked = True Then
                If cmbNS.Text = "禁煙" And InStr(hlTmp(3), "禁■") = 0 Then
                    objStreamReader.Close()
                    Return True
                End If
                If cmbNS.Text = "喫煙" And InStr(hlTmp(3), "喫■") = 0 Then
                    objStreamReader.Close()
                    Return True
                End If
            End If
        End If


        ' The group filters apply only while btnDispAllplan is hidden.
        If btnDispAllplan.Visible = False Then
            If My.Settings.NoGrpCheck = False Then
                If chkDispPlanGrp.Checked = True Then
                    ' The plan filter keeps the file only when hlTmp(1) equals the chosen group
                    ' followed by one of the four meal suffixes.
                    If CmbPlanGrp.Text & " ■素泊" <> hlTmp(1) Then
                        If CmbPlanGrp.Text & " ■朝食" <> hlTmp(1) Then
                            If CmbPlanGrp.Text & " ■夕食" <> hlTmp(1) Then
                                If CmbPlanGrp.Text & " ■朝夕" <> hlTmp(1) Then
                                    objStreamReader.Close()
                                    Return True
                                End If
                            End If
                        End If
                    End If
                End If

                If chkDispRoomGrp.Checked = True Then
                    If cmbRoomGrp.Text <> tmpRoomStr Then
                        objStreamReader.Close()
                        Return True
                    End If

                End If
            End If
        End If


        If chkDispMeal.Checked = True Then
            Select Case CmbMeal.Text
                Case "素泊"
                    If InStr(hlTmp(1), "■朝食") <> 0 Or InStr(hlTmp(1), "■夕食") <> 0 Or InStr(hlTmp(1), "■朝夕") <> 0 Then
                    End If
                Case "朝食"
                    If InStr(hlTmp(1), "■朝食") = 0 Then

                    End If
                Case "夕食"
                    If InStr(hlTmp(1), "■夕食") = 0 Then

                    End If
                Case "朝夕"
                    If InStr(hlTmp(1), "■朝夕") = 0 Then
                    End If
            End Select

        End If

        ' Each remaining line is one day: "room|rate", then optional "#room|rate" history entries,
        ' then an optional "$" flag.
        While objStreamReader.EndOfStream = False

            LineMaxRate = ""
            UpFlg = False
            DwFlg = False
            ChgFlg = False
            PlanArry = New String() {}
            ListStr = objStreamReader.ReadLine
            ' The text after "$" is carried into the cell so the flag stays attached to the
            ' displayed value.
            If InStr(ListStr, "$") <> 0 Then
                ThisSmokFlg = Mid(ListStr, InStr(ListStr, "$") + 1)
                ListStr = Mid(ListStr, 1, InStr(ListStr, "$") - 1)
            Else
                ThisSmokFlg = ""
            End If

            If ListStr <> "" Then
                Select Case Mid(ListStr, 1, 4)
                    Case "－|－|", "×|－|", "－|×|", "×|×|"
                    Case Else
                        DoubleUp = True
                End Select

                Select Case Mid(ListStr, 1, 1)
                    Case "－", "×", "○"
                    Case Else
                        DoubleDw = True
                End Select
            End If


            If ListStr <> "" And ListStr <> "$" Then
                rTmp = ListStr.Split("#")
                PlanArry = rTmp(0).Split("|")

                ' A rate of "×" or "－" leaves the cell empty and skips the history comparison.
                If PlanArry(1) = "×" Or PlanArry(1) = "－" Then
                Else
                    DoubleUp = True
                    RoomStr = PlanArry(0)
                    ' Example: rate "8,000" with a person count of 2 gives 16000, formatted as
                    ' "16,000".
                    If My.Settings.DispMode = 1 And btnDispAllplan.Visible = False Then
                        LineMaxRate = Format((Val(PlanArry(1).Replace(",", "")) * Val(hlTmp(5))), "0,000")
                    Else
                        LineMaxRate = Format(Val(PlanArry(1).Replace(",", "")), "0,000")
                    End If


                    ' Pads to seven characters using at most five spaces, so "12,000" gets one
                    ' leading space.
                    LineMaxRate = Mid("     ", 1, Math.Max(7 - LineMaxRate.Length, 0)) & LineMaxRate
                    ' Room counts lose "室" and gain "R" (e.g. "3室" becomes " 3R"), while the ○/×/－
                    ' marks are only indented.
                    Select Case RoomStr
                        Case "○", "×", "－"
                            RoomStr = " " & RoomStr
                        Case Else
                            RoomStr = " " & (RoomStr.Replace("室", "")) & "R"
                            RoomStr = RoomStr.Replace("‐R", "‐")
                    End Select
                    Select Case True
                        Case RadRoom.Checked
                            hlTmp(ColPos) = RoomStr
                        Case radRate.Checked
                            hlTmp(ColPos) = LineMaxRate
                        Case Else
                            hlTmp(ColPos) = LineMaxRate & "" & RoomStr
                    End Select

                    ' LineMaxRate is reused for the history comparison after this point, so the
                    ' cell text has to be stored first.
                    hlTmp(ColPos) = hlTmp(ColPos) & "$" & ThisSmokFlg
                    If rTmp.Length > 1 Then


                        ' ChgFlg is set when any nonzero history rate differs from a nonzero
                        ' current rate.
                        For it = 1 To rTmp.Length - 1
                            If rTmp(it) <> "" Then
                                tmpArry = rTmp(it).Split("|")
                                If Val(PlanArry(1).Replace(",", "")) <> 0 Then
                                    If Val(tmpArry(1).Replace(",", "")) <> 0 Then
                                        If Val(PlanArry(1).Replace(",", "")) <> Val(tmpArry(1).Replace(",", "")) Then
                                            ChgFlg = True
                                        End If
                                    End If
                                End If

                                ' After the loop, LineMaxRate holds the last nonzero history rate,
                                ' and that is the value compared against below.
                                If Val(tmpArry(1)) <> 0 Then
                                    LineMaxRate = tmpArry(1)
                                End If

                            End If
                        Next
                    End If
                End If

                ' Up and down are decided only when a change was seen, comparing the current rate
                ' with the last history rate.
                If ChgFlg = True Then
                    If Val(PlanArry(1).Replace(",", "")) > Val(LineMaxRate.Replace(",", "")) Then
                        UpFlg = True
                    ElseIf Val(PlanArry(1).Replace(",", "")) < Val(LineMaxRate.Replace(",", "")) Then
                        DwFlg = True
                    End If
                End If
            End If


            ' Guarantees PlanArry(0) exists, so an empty day line reads as "" and is coloured as
            ' full.
            ReDim Preserve PlanArry(4)

            ' In room mode, only fullness (empty, "－" or "×" room) sets the colour. Rate changes
            ' are ignored.
            If RadRoom.Checked = True Then
                If PlanArry(0) = "" Or PlanArry(0) = "－" Or PlanArry(0) = "×" Then
                    ColorTmp(ColPos) = lblFull.BackColor
                Else
                    ColorTmp(ColPos) = Color.White
                End If
            Else
                ' Priority runs up, then down, then changed, then fullness. Fullness is shown here
                ' only when FullRoomDisp is off.
                If UpFlg = True Then
                    ColorTmp(ColPos) = lblUp.BackColor
                ElseIf DwFlg = True Then
                    ColorTmp(ColPos) = lblDown.BackColor
                ElseIf ChgFlg = True Then
                    ColorTmp(ColPos) = lblChange.BackColor


                ElseIf My.Settings.FullRoomDisp = False Then
                    If PlanArry(0) = "" Or PlanArry(0) = "－" Or PlanArry(0) = "×" Then
                        ColorTmp(ColPos) = lblFull.BackColor
                    Else
                        ColorTmp(ColPos) = Color.White
                    End If
                Else
                    ColorTmp(ColPos) = Color.White
                End If

            End If

            ' This setting overrides any earlier colour, so full days show the full colour even
            ' when the rate moved.
            If My.Settings.FllBookDispGray = True Then
                If PlanArry(0) = "" Or PlanArry(0) = "－" Or PlanArry(0) = "×" Then
                    ColorTmp(ColPos) = lblFull.BackColor
                End If
            End If


            ColPos = ColPos + 1
        End While

        objStreamReader.Close()
        ' ReDim Preserve can only grow the last dimension, so the grids are laid out slot by row
        ' and gain one row per added file.
        ReDim Preserve hlArry(41, hlLen)
        ReDim Preserve RowColorArry(41, hlLen)
        For i = 0 To 41
            hlArry(i, hlLen) = hlTmp(i)
            RowColorArry(i, hlLen) = ColorTmp(i)
        Next
        hlLen = hlLen + 1
        Return True
' The function falls out here without an explicit return, so it yields the Boolean default False.
ErrEnd:
        If Not objStreamReader Is Nothing Then objStreamReader.Close()
    End Function
End Class
