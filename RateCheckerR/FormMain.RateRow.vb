' Turns one rate file into a row of 42 display cells with matching colours, appends it to the
' shared arrays hlArry and RowColorArry (hlLen counts the rows), fills the form's combo boxes, and
' drives startup and month navigation. FormMain_Load only sets up the layout and starts
' TimerStart; the tick loads the group and hotel lists, applies the saved settings and then calls
' DispRateData. Most filter handlers only colour btnScan and start TimerBtn, marking a pending
' rescan, while radDate redraws at once. In AddRowRateData, a file first passes the header and
' filter checks, and then each following line becomes one day cell.
Imports System.Drawing.Drawing2D

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The file holds five header lines and then one line per day. The cells are: 0 hotel name, 7
    ''' its ID, 2 plan name, 8 its ID, 4 room type, 9 its ID, 5 persons, 6 file name, 1 plan group
    ''' plus MealStr, 3 room group with a smoking prefix, and 10 onward the days. Each filter that
    ''' rejects the file closes the reader and exits before anything is appended.
    ''' </summary>
    Private Sub AddRowRateData(ByVal FileName As String, ByVal MealStr As String)
        ' Indices run 0 to 41, so with the day cells starting at 10 there is room for 32 day
        ' lines.
        Dim RateColor() As Color = New Color(41) {} '色
        Dim RateArr() As String = New String(41) {} '配列

        ' r is the next day cell to fill. It starts after the fixed header cells 0 to 9.
        Dim r As Integer = 10
        Dim sArrL1() As String = New String(-1) {}
        Dim sArrL2() As String = New String(-1) {}
        Dim sChangeRate As String
        Dim sSpace As String = "      "

        Dim UpFlg As Boolean
        Dim DwFlg As Boolean

        Dim sTemp As String = "" '途中保存用
        Dim sTempArr() As String '途中保存用 作業用配列
        Dim PricePerson As String
        Dim ChgFlg As Boolean

        Dim sTempPlanGrp As String
        Dim sTempRoomGrp As String
        Dim sWork As String
        ' errsub only does Resume Next, so a runtime error in any statement moves on to the next
        ' statement instead of leaving the method.
        On Error GoTo errsub

        If MealStr = "" Then
        End If

        Dim srDb As IO.StreamReader
        srDb = New IO.StreamReader(FileName, System.Text.Encoding.Default)
        ' A file that cannot be opened adds no row; the day loop below needs the reader.
        If srDb Is Nothing Then Exit Sub
        Dim sChk As String
        Dim f_rflg As Boolean = False
        Dim f_xflg As Boolean = False

        sTempPlanGrp = ""
        sTempRoomGrp = ""


        '入力開始
        sChk = srDb.ReadLine()
        If sChk <> "" Then
            ' A header line has the form "id:text". For "123:Hotel A", cell 0 gets "Hotel A" and
            ' cell 7 gets "123".
            RateArr(0) = Mid(sChk, InStr(sChk, ":") + 1) 'ホテル名
            RateArr(7) = Mid(sChk, 1, InStr(sChk, ":") - 1) 'HIDDEN ID
        End If

        sChk = srDb.ReadLine()
        If sChk <> "" Then
            RateArr(2) = Mid(sChk, InStr(sChk, ":") + 1) 'プラン名
            RateArr(8) = Mid(sChk, 1, InStr(sChk, ":") - 1) 'HIDDEN ID
        End If

        sChk = srDb.ReadLine()
        If sChk <> "" Then
            RateArr(4) = Mid(sChk, InStr(sChk, ":") + 1) '部屋タイプ
            RateArr(9) = Mid(sChk, 1, InStr(sChk, ":") - 1) 'HIDDEN ID
        End If

        sChk = srDb.ReadLine()
        If sChk <> "" Then
            ' The person count gets the suffix 人. Val still reads the leading number, so Val("2人")
            ' gives 2 in the per-person price step.
            RateArr(5) = Mid(sChk, InStr(sChk, ":") + 1) & "人" '人数
        End If

        sChk = srDb.ReadLine() 'リンク行
        ' The link line holds two quoted values. For "P","R", the first part is "P with its
        ' leading quote dropped, and the second is R" with its last character dropped. "未振分け"
        ' becomes empty and "※非表示" drops the file.
        If InStr(sChk, """,""") <> 0 Then
            sTempPlanGrp = Mid(sChk, 1, InStr(sChk, """,""") - 1)
            sTempPlanGrp = Mid(sTempPlanGrp, 2)
            sTempRoomGrp = Mid(sChk, InStr(sChk, """,""") + 3)
            sTempRoomGrp = Mid(sTempRoomGrp, 1, sTempRoomGrp.Length - 1)

            If sTempPlanGrp = "未振分け" Then sTempPlanGrp = ""
            If sTempRoomGrp = "未振分け" Then sTempRoomGrp = ""

            If sTempPlanGrp = "※非表示" Then srDb.Close() : Exit Sub
            If sTempRoomGrp = "※非表示" Then srDb.Close() : Exit Sub
        End If

        RateArr(6) = FileName


        ' Unless NoGrpCheck is set, the groups from the link line are replaced by the converted
        ' plan name and room type, and the hide check is repeated on those results.
        If My.Settings.NoGrpCheck = False Then '未グルーピング回避機能チェック
            sTempPlanGrp = ConvPlanGrp(RateArr(2)) 'プラングループ対応変換
            sTempRoomGrp = ConvRoomGrp(RateArr(4)) 'ルームグループ対応変換
            If sTempPlanGrp = "※非表示" Then srDb.Close() : Exit Sub
            If sTempRoomGrp = "※非表示" Then srDb.Close() : Exit Sub
        End If

        RateArr(1) = sTempPlanGrp
        ' This check runs before MealStr is appended, so a meal suffix cannot hide an empty plan
        ' group.
        If My.Settings.NoPlanGrpDisp = True Then '未グルーピング回避する
            If RateArr(1) = "" Then
                srDb.Close()
                Exit Sub
            End If
        End If

        ' The filters below look for meal markers such as " ■朝食" in this combined text, so the
        ' format of MealStr decides which filters match.
        RateArr(1) = RateArr(1) & MealStr

        RateArr(3) = sTempRoomGrp

        If My.Settings.NoRoomGrpDisp = True Then '未グルーピング回避する
            If RateArr(3) = "" Then
                srDb.Close()
                Exit Sub
            End If
        End If

        ' sWork keeps the bare room group before any smoking prefix, and the room group filter
        ' compares against it.
        sWork = RateArr(3)

        ' The first matching test wins. "nonsmorking" is tested before "smorking" because it
        ' contains it. A room type matching none of the words keeps its group unprefixed.
        Select Case RateArr(4) '禁煙・喫煙判定
            Case ""
                'なし
            Case Else
                If InStr(RateArr(4), "禁煙") Then
                    RateArr(3) = "禁■" & RateArr(3)
                ElseIf InStr(RateArr(4).Replace(" ", ""), "nonsmorking") Then
                    RateArr(3) = "禁■" & RateArr(3)
                ElseIf InStr(RateArr(4), "喫煙") Then
                    RateArr(3) = "喫■" & RateArr(3)
                ElseIf InStr(RateArr(4), "smorking") Then
                    RateArr(3) = "喫■" & RateArr(3)
                End If
        End Select


        ' This filter applies only when chkNS is both enabled and checked. A cmbNS value of "-"
        ' rejects nothing.
        If chkNS.Enabled And chkNS.Checked = True Then
            If cmbNS.Text = "禁煙" And InStr(RateArr(3), "禁■") = 0 Then
                srDb.Close()
                Exit Sub
            End If

            If cmbNS.Text = "喫煙" And InStr(RateArr(3), "喫■") = 0 Then
                srDb.Close()
                Exit Sub
            End If
        End If


        'プラングループコメボを固定して、ルームグループはフリーだったら
        'プランとプランに食事をつけたものを比較

        '1　プランとプランに食事をつけたものを比較
        '2　部屋をグルーピング

        If btnDispAllplan.Visible = False Then
            '比較
            If My.Settings.NoGrpCheck = False Then '未グルーピング回避機能
                ' An unchecked chkDispPlanGrp accepts any plan group. Otherwise the row's group
                ' must equal the selected group followed by exactly one of the four meal markers;
                ' the empty branches mean accept.
                If chkDispPlanGrp.Checked = False Then
                    '案１、表示を全プラングループとした場合
                    '2012.07.20 タイプ記号をグルーピングしないとき
                    '案A：朝食・夕食記号があることだけでよしとする。
                    '案B：すべてのパターンが存在するものとする
                ElseIf CmbPlanGrp.Text & " ■素泊" = RateArr(1) Then
                ElseIf CmbPlanGrp.Text & " ■朝食" = RateArr(1) Then
                ElseIf CmbPlanGrp.Text & " ■夕食" = RateArr(1) Then
                ElseIf CmbPlanGrp.Text & " ■朝夕" = RateArr(1) Then
                Else
                    srDb.Close()
                    Exit Sub
                End If

                ' The comparison uses sWork, so the 禁■ or 喫■ prefix does not stop a match.
                If chkDispRoomGrp.Checked = True Then
                    If cmbRoomGrp.Text <> sWork Then
                        srDb.Close()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' "素泊" keeps only rows carrying none of ■朝食, ■夕食 and ■朝夕, while each other choice requires
        ' its own marker. Any other CmbMeal text, such as "-", rejects nothing.
        If chkDispMeal.Checked = True Then
            Select Case CmbMeal.Text
                Case "素泊"
                    If InStr(RateArr(1), "■朝食") = 0 Then
                        If InStr(RateArr(1), "■夕食") Then
                            srDb.Close()
                            Exit Sub
                        ElseIf InStr(RateArr(1), "■朝夕") = 0 Then
                            'なし
                        Else
                            srDb.Close()
                            Exit Sub
                        End If
                    Else
                        srDb.Close()
                        Exit Sub
                    End If
                Case "朝食"
                    If InStr(RateArr(1), "■朝食") = 0 Then
                        srDb.Close()
                        Exit Sub
                    End If
                Case "夕食"
                    If InStr(RateArr(1), "■夕食") = 0 Then
                        srDb.Close()
                        Exit Sub
                    End If
                Case "朝夕"
                    If InStr(RateArr(1), "■朝夕") = 0 Then
                        srDb.Close()
                        Exit Sub
                    End If
            End Select
        End If

        ' Every remaining line takes cell r, even an empty line or "$". Those cells get no text
        ' but still get a colour.
        Do Until srDb.EndOfStream = True
            ' The flags and the parsed pair are reset for each day, so an unparsed day is coloured
            ' as empty rather than carrying over the previous day's state.
            sChangeRate = ""
            UpFlg = False
            DwFlg = False
            ChgFlg = False
            sArrL2 = New String(-1) {}
            '文字列を入力


            sChk = srDb.ReadLine() '1行取得output

            If sChk <> "" Then
                Select Case Mid(sChk, 1, 4)
                    Case "－|－|"
                    Case "×|－|"
                    Case "－|×|"
                    Case "×|×|"
                    Case Else
                        f_rflg = True
                End Select
                Select Case Mid(sChk, 1, 1)
                    Case "－"
                    Case "×"
                    Case "○"
                    Case Else
                        f_xflg = True
                End Select
            End If

            If sChk <> "" And sChk <> "$" Then
                ' The text before the first "#" is the current "rooms|price" pair, and each later
                ' part is an earlier pair. For "2室|12,000#2室|10,000" the price rose from 10000 to
                ' 12000, so UpFlg selects the up colour.
                sTempArr = sChk.Split("#") '比較したい値
                sArrL2 = sTempArr(0).Split("|")
                ' A price of "×" or "－" writes no text, and the cell stays Nothing.
                If sArrL2(1) = "×" Or sArrL2(1) = "－" Then
                    '満室、受付停止
                Else
                    f_rflg = True
                    sTemp = sArrL2(0) '部屋数

                    If My.Settings.DispMode = 1 And btnDispAllplan.Visible = False Then '1人分表示モード
                        ' In DispMode 1 the price is multiplied by the person count. For example,
                        ' "6,000" with "2人" gives 12000, formatted as "12,000".
                        PricePerson = Format(Val(sArrL2(1).Replace(",", "")) * Val(RateArr(5)), "0,000")
                    Else
                        PricePerson = Format(Val(sArrL2(1).Replace(",", "")), "0,000")
                    End If
                    ' The price is padded on the left to 7 characters with up to 5 spaces, so
                    ' "9,000" gets two spaces and "12,000" gets one.
                    PricePerson = Mid("     ", 1, 7 - PricePerson.Length) & PricePerson

                    ' A room count such as "3室" becomes " 3R", and a symbol keeps its leading
                    ' space.
                    Select Case sTemp
                        Case "○", "×", "－"
                            sTemp = " " & sTemp
                        Case Else
                            sTemp = " " & sTemp.Replace("室", "") & "R"
                    End Select

                    ' RadRoom shows rooms only, radRate shows the price only, and any other choice
                    ' shows the price, six spaces and the rooms.
                    Select Case True
                        Case RadRoom.Checked
                            RateArr(r) = sTemp
                        Case radRate.Checked
                            RateArr(r) = PricePerson
                        Case Else
                            RateArr(r) = PricePerson & sSpace & sTemp
                    End Select

                    '文字列を追加
                    If sTempArr.Length > 1 Then

                        ' ChgFlg is set when the current price and any earlier price are both
                        ' non-zero and differ. sChangeRate ends up as the last earlier price whose
                        ' Val is non-zero.
                        For i = 1 To sTempArr.Length - 1
                            If sTempArr(i) <> "" Then
                                sArrL1 = sTempArr(i).Split("|")
                                '変化した場合カラーを設定
                                If Val(sArrL2(1).Replace(",", "")) <> 0 AndAlso Val(sArrL1(1).Replace(",", "")) <> 0 AndAlso Val(sArrL2(1).Replace(",", "")) <> Val(sArrL1(1).Replace(",", "")) Then
                                    ChgFlg = True
                                End If
                                If Val(sArrL1(1)) <> "0" Then
                                    sChangeRate = sArrL1(1)
                                End If
                            End If
                        Next
                    End If
                End If

                ' The cell is compared with the last non-zero earlier price. If it differs from
                ' some earlier entry but equals the last one, neither UpFlg nor DwFlg is set and the
                ' cell gets the change colour.
                If ChgFlg = True Then
                    '’最安値と比較した値以上ならば（i=0の場合は最初の部屋）最大、ただし値段が入っているこれ以外は白ののこり
                    If Val(sArrL2(1).Replace(",", "")) > Val(sChangeRate.Replace(",", "")) Then
                        UpFlg = True
                    ElseIf Val(sArrL2(1).Replace(",", "")) < Val(sChangeRate.Replace(",", "")) Then
                        DwFlg = True
                    End If
                End If

            End If

            ' This keeps sArrL2(0) readable for the colour checks below, even when the split gave
            ' fewer parts or the day line was not parsed. A missing element is Nothing, and
            ' Nothing compares equal to "".
            ReDim Preserve sArrL2(4)


            ' In room mode the cell is grey when the room part is empty, "－" or "×", and white
            ' otherwise. In price mode up beats down, down beats change, and only an unchanged
            ' cell can be greyed, and only if FullRoomDisp is off.
            If RadRoom.Checked = True Then
                If sArrL2(0) = "" Or sArrL2(0) = "－" Or sArrL2(0) = "×" Then
                    RateColor(r) = lblFull.BackColor
                Else
                    RateColor(r) = Color.White
                End If
            Else
                Select Case True
                    Case UpFlg 'up
                        RateColor(r) = lblUp.BackColor
                    Case DwFlg 'down
                        RateColor(r) = lblDown.BackColor
                    Case ChgFlg 'change
                        RateColor(r) = lblChange.BackColor

                    Case Else

                        If My.Settings.FullRoomDisp = False Then
                            If sArrL2(0) = "" Or sArrL2(0) = "－" Or sArrL2(0) = "×" Then
                                RateColor(r) = lblFull.BackColor
                            Else
                                RateColor(r) = Color.White
                            End If
                        Else
                            RateColor(r) = Color.White
                        End If

                        'normal
                End Select
            End If

            ' This runs after the colour choice above, so FllBookDispGray turns even an up or down
            ' cell grey when no rooms are shown.
            If My.Settings.FllBookDispGray = True Then
                If sArrL2(0) = "" Or sArrL2(0) = "－" Or sArrL2(0) = "×" Then
                    RateColor(r) = lblFull.BackColor
                End If
            End If

            r = r + 1
        Loop

        srDb.Close()

        ' ReDim Preserve can only grow the last dimension, so each file is a column at index
        ' hlLen. All 42 cells are copied, and unfilled cells stay Nothing with an empty colour.
        ReDim Preserve hlArry(41, hlLen)
        ReDim Preserve RowColorArry(41, hlLen)
        For i = 0 To 41
            hlArry(i, hlLen) = RateArr(i)
            RowColorArry(i, hlLen) = RateColor(i)
        Next
        hlLen = hlLen + 1

        Exit Sub
errsub:
        Resume Next
    End Sub

    ''' <summary>
    ''' Rebuilds every combo box. The group names come one per line from their files, a file that
    ''' Dir does not find is skipped, and the hotel file fills HotelList as six comma-separated
    ''' columns.
    ''' </summary>
    Private Sub setcmbList()
        '地域一覧をセット

        Dim tArray() As String = New String(-1) {}
        Dim tLen As Integer = 0

        Dim r As Integer
        On Error Resume Next

        CmbPlanGrp.Items.Clear()
        cmbRoomGrp.Items.Clear()
        cmbPsn.Items.Clear()
        cmbHotelName.Items.Clear()
        cmbPref.Items.Clear()
        cmbArea.Items.Clear()


        cmbPref.Items.Clear()

        For i = 0 To PrefListLen - 1
            cmbPref.Items.Add(PrefList(1, i)) '都道府県

        Next

        Dim ln As String
        Dim sr As IO.StreamReader '読み込み可
        If Dir(PlanGrpNameFile) <> "" Then
            sr = New IO.StreamReader(PlanGrpNameFile, System.Text.Encoding.Default)
            Do Until sr.EndOfStream = True
                ln = sr.ReadLine()
                CmbPlanGrp.Items.Add(ln)
            Loop
            sr.Close()
        End If

        If Dir(RoomGrpNameFile) <> "" Then
            sr = New IO.StreamReader(RoomGrpNameFile, System.Text.Encoding.Default)
            Do Until sr.EndOfStream = True
                ln = sr.ReadLine()
                cmbRoomGrp.Items.Add(ln)
            Loop
            sr.Close()
        End If

        For i = 1 To 10
            cmbPsn.Items.Add(i)
        Next


        HotelListLen = 0
        If Dir(MyHotelListFile) <> "" Then
            sr = New IO.StreamReader(MyHotelListFile, System.Text.Encoding.Default)
            Do Until sr.EndOfStream = True
                ln = sr.ReadLine()
                ' Padding to six elements means a short line still has indexes 0 to 5, with the
                ' missing fields left as Nothing. Fields past the sixth are dropped.
                tArray = ln.Split(",")
                ReDim Preserve tArray(5)
                ' HotelList grows by one column per line. Since HotelListLen was reset to 0, a
                ' reload overwrites the earlier entries.
                ReDim Preserve HotelList(5, HotelListLen)

                HotelList(0, HotelListLen) = tArray(0)
                HotelList(1, HotelListLen) = tArray(1)
                HotelList(2, HotelListLen) = tArray(2)
                HotelList(3, HotelListLen) = tArray(3)
                HotelList(4, HotelListLen) = tArray(4)
                HotelList(5, HotelListLen) = tArray(5)
                HotelListLen = HotelListLen + 1
            Loop
            sr.Close()
        End If


        ' The "-" entry comes first, so a hotel's combo index is its HotelList index plus one.
        cmbHotelName.Items.Add("-")
        ' Each entry is column 0 padded to 6 characters, a space, then column 1. For example, "12"
        ' and "Inn" give "12" followed by five spaces and then "Inn".
        For r = 0 To HotelListLen - 1
            'ホテル名
            cmbHotelName.Items.Add(HotelList(0, r).PadRight(6) & " " & HotelList(1, r))
        Next

        CmbMeal.Items.Clear()
        CmbMeal.Items.Add("-")
        CmbMeal.Items.Add("素泊")
        CmbMeal.Items.Add("朝食")
        CmbMeal.Items.Add("夕食")
        CmbMeal.Items.Add("朝夕")
        cmbNS.Items.Clear()
        cmbNS.Items.Add("-")
        cmbNS.Items.Add("禁煙")
        cmbNS.Items.Add("喫煙")

    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the personal settings whenever the form closes.
        Call PutProgramSetting()
    End Sub

    ''' <summary>
    ''' Paints a horizontal dark blue to sky blue gradient into a bitmap the size of picRateTitle
    ''' and shows it as that control's image.
    ''' </summary>
    Private Sub PicBoxPaint()
        '画像を出力する
        On Error Resume Next
        'bit map生成 ビットマップ生成
        Dim myBmp As New Bitmap(picRateTitle.Width, picRateTitle.Height)
        'Bitmap内部にグラフィックス描画するGraphicsオブジェクト生成
        Dim g As Graphics = Graphics.FromImage(myBmp)
        '線形グラデーションブラシを作成
        Dim myBrush As New LinearGradientBrush(g.VisibleClipBounds, Color.DarkBlue, Color.SkyBlue, LinearGradientMode.Horizontal)
        '四角を描く
        g.FillRectangle(myBrush, g.VisibleClipBounds)
        myBrush.Dispose()
        g.Dispose()
        ' The bitmap is not disposed here because the PictureBox keeps displaying it.
        picRateTitle.Image = myBmp 'PictureBoxに表示
    End Sub

    ''' <summary>
    ''' The form stays hidden while its layout is set up. The data loading happens on the first
    ''' TimerStart tick, after this event has returned.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        appPath = System.Reflection.Assembly.GetExecutingAssembly.Location

        Visible = False

        SettingSystemDir()

        PicBoxPaint()

        lblRateWindowArea.Width = GroupRateBox.Width '最大サイズにあわせる

        ' panelScanDisp is placed exactly over grdRate.
        panelScanDisp.Top = grdRate.Top
        panelScanDisp.Left = grdRate.Left
        panelScanDisp.Width = grdRate.Width
        panelScanDisp.Height = grdRate.Height

        lblMonth.Text = Format(Now, "yyyy/MM")


        TimerStart.Enabled = True

        ' As a child of picRateTitle, lblRateTitle is drawn over the gradient image.
        picRateTitle.Controls.Add(lblRateTitle)

    End Sub

    Private Sub TimerStart_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        ' The timer is stopped first so this startup work runs only once.
        TimerStart.Enabled = False
        On Error Resume Next


        ' When FirstTime is False, the run only records and saves the settings, offers the
        ' download dialog if TargetAppFile is absent, and closes the form without loading any
        ' data.
        If My.Settings.FirstTime = False Then
            '初回起動
            My.Settings.FirstTime = True
            My.Settings.Save()
            SaveSettingData()

            If Dir(TargetAppFile) = "" Then
                DialogToolDownload.ShowDialog()
            End If
            Me.Close()
            Exit Sub
        End If


        Call LoadRoomGrpList()
        Call LoadPlanGrpList()
        setcmbList()

        'プログラム起動　個人設定を読み込み
        Call SetProgramSetting()
        Call LoadMyHotelListFile()

        ' The prefecture list is rebuilt after the settings are applied. The area list then keeps
        ' "全て" plus each area whose column 1 equals cmbPref.Text.
        cmbPref.Items.Clear()
        For i = 0 To PrefListLen - 1
            cmbPref.Items.Add(PrefList(1, i)) '都道府県
        Next

        cmbArea.Items.Clear()
        cmbArea.Items.Add("全て")
        For i = 0 To AreaListLen - 1
            If AreaList(1, i) = cmbPref.Text Then
                cmbArea.Items.Add(AreaList(2, i))
            End If
        Next


        StartDispMode = False
        SetDateHeader()
        ' DoEvents lets the form handle pending messages after the date header is set and before
        ' the rates are drawn.
        Application.DoEvents()

        DispRateData()

        ' Once the data has been drawn, the pending-rescan marks set by the handlers below are
        ' cleared.
        TimerBtn.Enabled = False
        btnScan.BackColor = SystemColors.ButtonFace
        Visible = True

    End Sub

    ''' <summary>
    ''' Unlike the previous and next month buttons, this one does not mark btnScan or start
    ''' TimerBtn.
    ''' </summary>
    Private Sub btnToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToday.Click
        On Error Resume Next
        lblMonth.Text = Format(Now, "yyyy/MM")
    End Sub

    Private Sub btnNextMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        'カレンダー　次月
        On Error Resume Next
        Dim YY As Integer
        Dim MM As Integer

        ' lblMonth holds "yyyy/MM", so characters 1 to 4 are the year and 6 to 7 the month.
        YY = Val(Mid(lblMonth.Text, 1, 4))
        MM = Val(Mid(lblMonth.Text, 6, 2))

        MM = MM + 1
        ' Month 12 rolls over to 01 and the year goes up by one.
        If MM > 12 Then
            MM = 1
            YY = YY + 1
        End If
        lblMonth.Text = Format(YY, "0000") & "/" & Format(MM, "00")

        ' The Label9 colour and the running TimerBtn mark that the display no longer matches the
        ' chosen month.
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True

    End Sub

    Private Sub btnLastMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLastMonth.Click
        'カレンダー　前月
        On Error Resume Next
        Dim YY As Integer
        Dim MM As Integer

        YY = Val(Mid(lblMonth.Text, 1, 4))
        MM = Val(Mid(lblMonth.Text, 6, 2))

        MM = MM - 1
        ' Month 01 rolls back to 12 and the year goes down by one.
        If MM < 1 Then
            MM = 12
            YY = YY - 1
        End If
        lblMonth.Text = Format(YY, "0000") & "/" & Format(MM, "00")

        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    ''' <summary>
    ''' This handler and the ones below only mark a pending rescan; none of them redraws the grid
    ''' itself.
    ''' </summary>
    Private Sub chkDispHotelName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDispHotelName.CheckedChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True

    End Sub

    Private Sub chkDispPsn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDispPsn.CheckedChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub chkDispRoomGrp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDispRoomGrp.CheckedChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub cmbRoomGrp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRoomGrp.SelectedIndexChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub cmbPsn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPsn.SelectedIndexChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub cmbHotelName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHotelName.SelectedIndexChanged
        btnScan.BackColor = Label9.BackColor
        TimerBtn.Enabled = True
    End Sub

    Private Sub radDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDate.CheckedChanged
        ' Switching this option redraws the data at once instead of marking a rescan.
        DispRateData()
    End Sub

End Class
