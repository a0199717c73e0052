' Holds the state shared by the list fetcher: the folder paths, the hotel, area and prefecture
' tables with their row counts, and the routines that save and load each table. Each table is
' stored as a text file with one tab-separated row per line. SettingSystemDir must run first,
' because every save and load uses the file paths it sets. Each table is a two-dimensional String
' array indexed by (column, row), so rows can be added with ReDim Preserve. The matching Len
' variable, not the array bound, gives the row count.
Imports System.Runtime.InteropServices

Partial Module ModuleSystem

    Public ThisExcelClass As Object
    Public ThisExcelWB As Object
    Public ThisExcelWS As Object
    Public ThisExcelApp As Object
    Public dataMainForm As Form
    Public MainTitle As String

    ''' <summary>
    ''' Trimming and then appending the separator leaves exactly one trailing separator, whether or
    ''' not the base directory already ends with one.
    ''' </summary>
    Public SystemDir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar

    Public TempFileName As String
    Public HotelListFile As String
    Public PrefListFile As String
    Public AreaListFile As String

    '登録施設一覧
    ''' <summary>
    ''' 施設一覧
    ''' 0-楽天施設ID
    ''' 1-施設名
    ''' 2-都道府県
    ''' 3-楽天地域ID
    ''' 4-楽天地域コード
    ''' </summary>
    Public HotelListLen As Integer
    ''' <summary>
    ''' GetHotelList stores the area name in column 3. For a hotel listed in two areas, it stores
    ''' the earlier area name in column 5, which is empty otherwise.
    ''' </summary>
    Public HotelList(,) As String
    ''' <summary>
    ''' 地域一覧
    ''' 0-ID
    ''' 1-地域名称
    ''' 2-親地域名称（無い場合空白）
    ''' 3-楽天地域コード
    ''' </summary>
    Public AreaListLen As Integer
    ''' <summary>
    ''' Column 0 holds the one-based ID as text. GetAreaData sizes this array with five columns,
    ''' while LoadAreaListFile sizes it with four.
    ''' </summary>
    Public AreaList(,) As String
    ''' <summary>
    ''' 都道府県一覧
    ''' 0-地域名称
    ''' 1-親地域名称
    ''' 2-楽天地域コード
    ''' </summary>
    Public PrefListLen As Integer
    Public PrefList(,) As String
    Public AreaTopURL As String = "http://travel.rakuten.co.jp"

    Public OutHotelListFile As String

    Public Sub SettingSystemDir()

        TempFileName = SystemDir & "temp.html"
        HotelListFile = SystemDir & "hotelList.txt"
        PrefListFile = SystemDir & "PrefList.txt"
        AreaListFile = SystemDir & "areaList.txt"

    End Sub

    ''' <summary>
    ''' Writes columns 1 to 3 of AreaList without the ID, giving three tab-separated fields per row.
    ''' </summary>
    Public Sub SavePrefList()

        Dim i As Integer
        Dim tempstr As String

        tempstr = ""
        For i = 0 To AreaListLen - 1
            tempstr = tempstr & AreaList(1, i) & vbTab & _
                                AreaList(2, i) & vbTab & _
                                AreaList(3, i) & vbNewLine
        Next
        OutFile(PrefListFile, True, tempstr)

    End Sub

    ''' <summary>
    ''' Returns False without touching PrefList when the file is absent. Otherwise the row count
    ''' comes from reader.LineNumber, and readElement is called three times per line to fill the
    ''' three columns.
    ''' </summary>
    Public Function LoadPrefListFile() As Boolean

        If Not FileExist(PrefListFile) Then Return False

        Dim reader As New FileReader(PrefListFile)
        Dim Len As Integer
        Dim i As Integer
        Dim tempstr As String
        Len = reader.LineNumber
        ' A first bound of 2 gives three columns, and Len - 1 is the last row index.
        ReDim PrefList(2, Len - 1)
        For i = 0 To Len - 1
            tempstr = reader.ReadLine
            PrefList(0, i) = readElement(tempstr, vbTab)
            PrefList(1, i) = readElement(tempstr, vbTab)
            PrefList(2, i) = readElement(tempstr, vbTab)
        Next
        PrefListLen = Len
        reader.Close()

        Return True
    End Function

    Public Sub SaveAreaList()

        Dim i As Integer
        Dim tempstr As String

        tempstr = ""
        For i = 0 To AreaListLen - 1
            tempstr = tempstr & AreaList(0, i) & vbTab & _
                                AreaList(1, i) & vbTab & _
                                AreaList(2, i) & vbTab & _
                                AreaList(3, i) & vbNewLine
        Next
        OutFile(AreaListFile, True, tempstr)

    End Sub

    ''' <summary>
    ''' Returns False and leaves AreaList as it was when the file is absent. Otherwise it reads four
    ''' fields per line, matching what SaveAreaList writes.
    ''' </summary>
    Public Function LoadAreaListFile() As Boolean

        If Not FileExist(AreaListFile) Then Return False

        Dim reader As New FileReader(AreaListFile)
        Dim Len As Integer
        Dim i As Integer
        Dim tempstr As String
        Len = reader.LineNumber
        ReDim AreaList(3, Len - 1)
        For i = 0 To Len - 1
            tempstr = reader.ReadLine
            AreaList(0, i) = readElement(tempstr, vbTab)
            AreaList(1, i) = readElement(tempstr, vbTab)
            AreaList(2, i) = readElement(tempstr, vbTab)
            AreaList(3, i) = readElement(tempstr, vbTab)
        Next
        AreaListLen = Len
        reader.Close()

        Return True
    End Function

    ''' <summary>
    ''' Writes all six columns, including the second area in column 5, so that LoadHotelListFile
    ''' finds six fields on each line.
    ''' </summary>
    Public Sub SaveHotelData()

        Dim i As Integer
        Dim tempstr As String

        tempstr = ""
        For i = 0 To HotelListLen - 1
            tempstr = tempstr & HotelList(0, i) & vbTab & _
                                HotelList(1, i) & vbTab & _
                                HotelList(2, i) & vbTab & _
                                HotelList(3, i) & vbTab & _
                                HotelList(4, i) & vbTab & _
                                HotelList(5, i) & vbNewLine
        Next
        OutFile(HotelListFile, True, tempstr)

    End Sub

    Public Function LoadHotelListFile() As Boolean

        Dim elm() As String
        ReDim elm(5)

        If Not FileExist(HotelListFile) Then Return False

        Dim reader As New FileReader(HotelListFile)
        Dim Len As Integer
        Dim i As Integer
        Len = reader.LineNumber
        ReDim HotelList(5, Len - 1)
        For i = 0 To Len - 1
            ' Split returns a new array for each line, so the earlier ReDim of elm only sizes it
            ' until the first line is read. Each line must supply six tab-separated fields.
            elm = Split(reader.ReadLine, vbTab)
            HotelList(0, i) = elm(0)
            HotelList(1, i) = elm(1)
            HotelList(2, i) = elm(2)
            HotelList(3, i) = elm(3)
            HotelList(4, i) = elm(4)
            HotelList(5, i) = elm(5)
        Next
        HotelListLen = Len
        reader.Close()

        Return True
    End Function

End Module
