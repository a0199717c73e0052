' Downloads pages from the site at AreaTopURL, scrapes them into the shared area and hotel tables,
' and saves those tables to text files. Loading the form only sets the paths and enables
' TimerStart. Its first tick loads the saved tables, rebuilds the area table when they cannot be
' loaded, then refreshes hotels for the prefectures named in GetPrefList. Every page is fetched
' through DownloadToText, which uses DownloadToFile, and each scraper cuts the page down with Mid
' and InStr between fixed marker texts. AreaList and AreaListLen must be filled, by GetAreaData or
' LoadAreaListFile, before GetHotelList reads them.
Option Compare Text

Imports classListGeter.mod_WebAccess

Public Class ListGeter

    ''' <summary>
    ''' GetHotelList processes an area row only when that row's prefecture name occurs somewhere in
    ''' this string, ignoring case.
    ''' </summary>
    Public GetPrefList As String
    ''' <summary>
    ''' When True, the form is hidden on load and no completion message is shown.
    ''' </summary>
    Public SirentFlg As Boolean

    Private Sub ListGeter_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        If SirentFlg Then
            Me.Visible = False
        End If
        ' The paths must be set before the timer tick reads or writes any list file.
        SettingSystemDir()
        ' The work is deferred to the timer tick so that Load returns and the form can appear
        ' before the long downloads start.
        TimerStart.Enabled = True
    End Sub

    ''' <summary>
    ''' ファイルダウンロード
    ''' </summary>
    ''' <param name="url">ファイルURL</param>
    ''' <param name="FileName">ダウンロード後のファイル名</param>
    ''' <returns>ダウンロードの成否</returns>
    ''' <remarks></remarks>
    Function DownloadToFile(ByVal url As String, ByVal FileName As String) As Boolean
        Try
            Dim client As Net.WebClient = New Net.WebClient()
            client.DownloadFile(url, FileName)
        Catch ex As Exception
            ' Any failure, such as a network error or an unwritable path, is reported only as
            ' False and the exception is dropped.
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' テキストデータ取り込み
    ''' </summary>
    ''' <param name="url">テキストのURL</param>
    ''' <returns>読み込んだテキストデータ</returns>
    ''' <remarks></remarks>
    Function DownloadToText(ByVal url As String) As String
        On Error Resume Next

        Dim tempstr As String = ""
        Dim tempstr2 As String

        ' Every call reuses the same temp file, so each download overwrites the previous page. A
        ' failed download returns an empty string, which callers treat as failure.
        If DownloadToFile(url, TempFileName) Then
            ' The page is decoded with Encoding.Default, not with any charset the page declares.
            Dim str As New IO.StreamReader(TempFileName, System.Text.Encoding.Default)
            Do Until str.EndOfStream
                tempstr2 = str.ReadLine()
                ' Lines are rejoined with vbNewLine, so the result always ends with a line break.
                tempstr = tempstr & tempstr2 & vbNewLine
            Loop
            str.Close()
        End If

        Return tempstr

    End Function


    ''' <summary>
    ''' 地域リストの取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetAreaData()
        On Error Resume Next

        Dim tmpAreaName, tmpAreaCode As String
        Dim tmpstr As String


        tmpstr = DownloadToText(AreaTopURL)
        ' A failed download leaves the saved lists as they are.
        If tmpstr = "" Then Exit Sub
        ' These cuts narrow the page to the sidebar block. The block starts at the first area
        ' heading and ends just before the sidebar end marker, so only area links remain.
        tmpstr = Mid(tmpstr, InStr(tmpstr, "<!-- START@ Side Bar-->", vbTextCompare))
        tmpstr = Mid(tmpstr, InStr(tmpstr, ">アフィリエイトトップ<", vbTextCompare))
        tmpstr = Mid(tmpstr, InStr(tmpstr, ">北海道エリア<", vbTextCompare))
        tmpstr = Mid(tmpstr, 1, InStr(tmpstr, "<!-- END@ Side Bar-->", vbTextCompare) - 1)

        AreaListLen = 0
        ' Each /easylink/ link becomes a top-level row. Column 3 gets the path text after
        ' /easylink/ up to the closing quote, and column 1 gets the link text. Column 2 stays
        ' empty to mark the row as a parent, and column 0 gets a one-based ID, so the first row
        ' gets 1.
        Do While InStr(tmpstr, "<a href=""/easylink/", vbTextCompare) <> 0
            ReDim Preserve AreaList(4, AreaListLen)
            tmpstr = Mid(tmpstr, InStr(tmpstr, "<a href=""/easylink/", vbTextCompare))
            tmpstr = Mid(tmpstr, InStr(tmpstr, "/easylink/", vbTextCompare) + 10)
            AreaList(3, AreaListLen) = Mid(tmpstr, 1, InStr(tmpstr, """", vbTextCompare) - 1)

            tmpstr = Mid(tmpstr, InStr(tmpstr, ">", vbTextCompare) + 1)

            AreaList(2, AreaListLen) = ""
            AreaList(1, AreaListLen) = Mid(tmpstr, 1, InStr(tmpstr, "<", vbTextCompare) - 1)
            AreaList(0, AreaListLen) = AreaListLen + 1

            AreaListLen = AreaListLen + 1
        Loop

        ' Only top-level rows exist at this point, so the prefecture file receives parent rows
        ' only.
        SavePrefList()

        prgList.Maximum = AreaListLen - 1

        ' The loop bound is fixed when the loop starts, so the child rows appended below are never
        ' visited themselves. For example, with 47 parents, i runs from 0 to 46 and the first
        ' child gets ID 48.
        For i = 0 To AreaListLen - 1

            tmpstr = DownloadToText(AreaTopURL & "/easylink/" & AreaList(3, i))
            ' A failed child page leaves the sub before SaveAreaList runs. The area file then
            ' keeps its previous contents, while the prefecture file has already been rewritten.
            If tmpstr = "" Then Exit Sub
            tmpstr = Mid(tmpstr, InStr(tmpstr, "<!-- START@ Side Bar-->", vbTextCompare))
            tmpstr = Mid(tmpstr, 1, InStr(tmpstr, "<!-- END@ Side Bar-->", vbTextCompare))
            tmpstr = Mid(tmpstr, InStr(tmpstr, "alt=""地域を指定して絞り込む", vbTextCompare))
            tmpstr = Mid(tmpstr, InStr(tmpstr, ">トラベル・全国の宿<", vbTextCompare))
            tmpstr = Mid(tmpstr, InStr(tmpstr, "<table", vbTextCompare))
            ' Each link in the area table becomes a child row. Column 3 gets the href value and
            ' column 2 the link text. Column 1 repeats the parent's name so that children can be
            ' matched by prefecture.
            Do While InStr(tmpstr, "a href=", vbTextCompare) <> 0

                ReDim Preserve AreaList(4, AreaListLen)
                tmpstr = Mid(tmpstr, InStr(tmpstr, "a href=", vbTextCompare))
                tmpstr = Mid(tmpstr, InStr(tmpstr, """", vbTextCompare) + 1)

                tmpAreaCode = Mid(tmpstr, 1, InStr(tmpstr, """", vbTextCompare) - 1)
                tmpstr = Mid(tmpstr, InStr(tmpstr, ">", vbTextCompare) + 1)
                tmpAreaName = Mid(tmpstr, 1, InStr(tmpstr, "<", vbTextCompare) - 1)

                AreaList(3, AreaListLen) = tmpAreaCode
                AreaList(2, AreaListLen) = tmpAreaName
                AreaList(1, AreaListLen) = AreaList(1, i)
                AreaList(0, AreaListLen) = AreaListLen + 1
                AreaListLen = AreaListLen + 1

            Loop
            prgList.Value = i
            ' DoEvents lets the progress bar repaint between page downloads.
            Application.DoEvents()
        Next

        SaveAreaList()

    End Sub

    ''' <summary>
    ''' 施設一覧取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetHotelList()
        On Error Resume Next

        Dim tmpstr As String
        Dim tmpHotel(5) As String
        Dim ContinueFlg As Boolean = False
        Dim tmpHotelNo As Integer
        Dim Hit As Boolean = False
        Dim tmpHitCount As Integer = 0
        Dim preContinueURL As String = ""

        ' The progress maximum counts every row whose prefecture name occurs in GetPrefList,
        ' parent rows included.
        For i = 0 To AreaListLen - 1
            If InStr(GetPrefList, AreaList(1, i), vbTextCompare) <> 0 Then
                tmpHitCount = tmpHitCount + 1
            End If
        Next

        prgList.Minimum = 0
        prgList.Maximum = tmpHitCount
        prgList.Value = 0


        For i = 0 To AreaListLen - 1
            ' Rows with an empty parent name are prefectures rather than areas, so they have no
            ' hotel listing to scrape.
            If AreaList(2, i) = "" Then Continue For
            If InStr(GetPrefList, AreaList(1, i), vbTextCompare) <> 0 Then
                tmpstr = DownloadToText(AreaTopURL & "/easylink/" & AreaList(3, i))

                Do
                    ' Each pass handles one listing page, narrowed to the contents block. When the
                    ' page has a next-page link, the loop fetches that page and repeats.
                    tmpstr = Mid(tmpstr, InStr(tmpstr, "<!-- contents start here!! -->", vbTextCompare))
                    tmpstr = Mid(tmpstr, 1, InStr(tmpstr, "<!--contents ends here!-->", vbTextCompare))

                    If InStr(tmpstr, ">次の", vbTextCompare) <> 0 Then
                        preContinueURL = tmpstr
                        ' Scans every anchor. For the anchor whose text before </a contains the
                        ' next-page marker, the quoted href is kept in preContinueURL.
                        Do While InStr(preContinueURL, "<a href=", vbTextCompare) <> 0
                            preContinueURL = Mid(preContinueURL, InStr(preContinueURL, "<a href=", vbTextCompare) + 1)
                            If InStr(Mid(preContinueURL, 1, InStr(preContinueURL, "</a", vbTextCompare) - 1), "次の", vbTextCompare) <> 0 Then
                                preContinueURL = Mid(preContinueURL, InStr(preContinueURL, """", vbTextCompare) + 1)
                                preContinueURL = Mid(preContinueURL, 1, InStr(preContinueURL, """", vbTextCompare) - 1)
                            End If
                        Loop
                        ContinueFlg = True
                        tmpstr = Mid(tmpstr, InStr(tmpstr, "<A href", vbTextCompare))
                        tmpstr = Mid(tmpstr, InStr(tmpstr, "<TABLE", vbTextCompare) + 1)
                    Else
                        preContinueURL = ""
                        ContinueFlg = False
                        tmpstr = Mid(tmpstr, InStr(tmpstr, "<TABLE", vbTextCompare) + 1)
                    End If
                    ' For each link, the hotel ID is the text between /HOTEL/ and the next slash,
                    ' and the name is the text inside the following FONT element. The loop stops
                    ' when no later /HOTEL/ remains, so a link is parsed only when another one
                    ' follows it.
                    Do While InStr(tmpstr, "A href=", vbTextCompare) <> 0
                        tmpstr = Mid(tmpstr, InStr(tmpstr, "A href=", vbTextCompare))
                        tmpstr = Mid(tmpstr, InStr(tmpstr, "/HOTEL/", vbTextCompare) + 7)
                        If InStr(tmpstr, "/HOTEL/", vbTextCompare) = 0 Then Exit Do

                        tmpHotel(0) = Mid(tmpstr, 1, InStr(tmpstr, "/", vbTextCompare) - 1)
                        tmpstr = Mid(tmpstr, InStr(tmpstr, "<FONT", vbTextCompare))
                        tmpstr = Mid(tmpstr, InStr(tmpstr, ">", vbTextCompare) + 1)
                        tmpHotel(1) = Mid(tmpstr, 1, InStr(tmpstr, "<", vbTextCompare) - 1)
                        tmpHotel(2) = AreaList(1, i) '都道府県名
                        tmpHotel(3) = AreaList(2, i) '地域名
                        tmpHotel(4) = AreaList(3, i) '楽天地域コード

                        ' Hotels are matched by ID, ignoring case under Option Compare Text.
                        ' Column 3 holds the current area name and column 5 an earlier one, so a
                        ' hotel listed in two areas keeps both.
                        Hit = False
                        For tmpHotelNo = 0 To HotelListLen - 1
                            If tmpHotel(0) = HotelList(0, tmpHotelNo) Then
                                Hit = True
                                ' For example, a hotel first seen in area X gets X in column 3.
                                ' Seen later under Y, the last branch moves X to column 5 and puts
                                ' Y in column 3. Seen again under X, the middle branch refreshes
                                ' the other fields and keeps both areas.
                                If HotelList(3, tmpHotelNo) = tmpHotel(3) Then
                                    HotelList(0, tmpHotelNo) = tmpHotel(0)
                                    HotelList(1, tmpHotelNo) = tmpHotel(1)
                                    HotelList(2, tmpHotelNo) = tmpHotel(2)
                                    HotelList(3, tmpHotelNo) = tmpHotel(3)
                                    HotelList(4, tmpHotelNo) = tmpHotel(4)
                                    If HotelList(5, tmpHotelNo) = tmpHotel(3) Then
                                        HotelList(5, tmpHotelNo) = ""
                                    End If
                                ElseIf HotelList(5, tmpHotelNo) = tmpHotel(3) Then
                                    HotelList(0, tmpHotelNo) = tmpHotel(0)
                                    HotelList(1, tmpHotelNo) = tmpHotel(1)
                                    HotelList(2, tmpHotelNo) = tmpHotel(2)
                                    HotelList(4, tmpHotelNo) = tmpHotel(4)
                                    If HotelList(3, tmpHotelNo) = tmpHotel(3) Then
                                        HotelList(3, tmpHotelNo) = HotelList(5, tmpHotelNo)
                                        HotelList(5, tmpHotelNo) = ""
                                    End If
                                Else
                                    HotelList(0, tmpHotelNo) = tmpHotel(0)
                                    HotelList(1, tmpHotelNo) = tmpHotel(1)
                                    HotelList(2, tmpHotelNo) = tmpHotel(2)
                                    HotelList(4, tmpHotelNo) = tmpHotel(4)
                                    HotelList(5, tmpHotelNo) = HotelList(3, tmpHotelNo)
                                    HotelList(3, tmpHotelNo) = tmpHotel(3)
                                End If
                                Exit For
                            End If
                        Next

                        ' Unknown IDs are appended with an empty second area. ReDim Preserve can
                        ' only grow the last dimension, which is why rows are the second index.
                        If Hit = False Then
                            ReDim Preserve HotelList(5, HotelListLen)
                            HotelList(0, HotelListLen) = tmpHotel(0)
                            HotelList(1, HotelListLen) = tmpHotel(1)
                            HotelList(2, HotelListLen) = tmpHotel(2)
                            HotelList(3, HotelListLen) = tmpHotel(3)
                            HotelList(4, HotelListLen) = tmpHotel(4)
                            HotelList(5, HotelListLen) = ""
                            HotelListLen = HotelListLen + 1
                        End If
                    Loop
                    If ContinueFlg Then
                        ' The next page is read from AreaTopURL plus /easylink/ plus the extracted
                        ' href, and the outer Do parses it the same way.
                        tmpstr = DownloadToText(AreaTopURL & "/easylink/" & preContinueURL)
                    Else
                        Exit Do
                    End If
                Loop

                prgList.Value += 1
                ' The short sleep and DoEvents keep the window responsive between areas.
                System.Threading.Thread.Sleep(2)
                Application.DoEvents()
            End If
        Next

        ' The hotel file is written once, after all selected areas have been processed.
        SaveHotelData()

    End Sub

    Private Sub TimerStart_Tick(sender As System.Object, e As System.EventArgs) Handles TimerStart.Tick
        ' The timer is disabled first so the tick runs only once, even though the work below takes
        ' a long time.
        TimerStart.Enabled = False
        ' OrElse stops at the first failed load, so the area file is not read when the hotel file
        ' is missing. GetHotelList then runs in every case, using whatever AreaList was loaded or
        ' rebuilt.
        On Error Resume Next
        ' Prefectures and areas are fetched only when no saved hotel list or area list can be loaded.
        If Not LoadHotelListFile() OrElse Not LoadAreaListFile() Then
            GetAreaData()
        End If
        GetHotelList()
        If SirentFlg = False Then
            MsgBox("施設一覧の更新が完了しました", vbOKOnly, "RateChecker")
        End If
        ' Closing the form ends the run in both silent and visible modes.
        Me.Close()

    End Sub

    Private Sub webA_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webA.DocumentCompleted
        ' Sets the shared flag when the browser control finishes loading a document.
        WebCompletedFlg = True
    End Sub
End Class
