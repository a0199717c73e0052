Module ModuleSystem

    Public PrefFileName As String
    Public AreaFileName As String
    Public HotelListFile As String
    Public MyHotelListFile As String
    Public HotelListCountFile As String

    ''' <summary>
    ''' 都道府県一覧 0-区分 1-都道府県 2-都道府県海外
    ''' </summary>
    Public PrefList(,) As String
    Public PrefListLen As Integer
    ''' <summary>
    ''' 地域一覧 0-区分 1-都道府県 2-地域 3-URL
    ''' </summary>
    Public AreaList(,) As String
    Public AreaListLen As Integer
    ''' <summary>
    ''' 施設一覧 0-No 1-ホテル名 2-都道府県 3-地域 4-URL 5-ID
    ''' </summary>
    Public HotelList(,) As String
    Public HotelListLen As Integer
    ''' <summary>
    ''' お気に入り施設 0-No 1-施設名 2-都道府県 3-地域 4-URL 5-ID
    ''' </summary>
    Public MyHotelList(,) As String
    Public MyHotelListLen As Integer

    ''' <summary>
    ''' The files lie in the program folder, beside the files ListGeter writes.
    ''' </summary>
    Public Sub SettingSystemDir()
        Dim SystemDir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar

        PrefFileName = SystemDir & "PrefName.csv"
        AreaFileName = SystemDir & "areaList.txt"
        HotelListFile = SystemDir & "hotelList.txt"
        MyHotelListFile = SystemDir & "MyHotelList.csv"
        HotelListCountFile = SystemDir & "hotelListCount.txt"
    End Sub

    ''' <summary>
    ''' Rewrites the favourites file whole, a "No,施設名,都道府県,地域,URL,ID" line per facility.
    ''' </summary>
    Public Sub MySaveHotelData()
        Dim Writer As New IO.StreamWriter(MyHotelListFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

        For i As Integer = 0 To MyHotelListLen - 1
            Writer.WriteLine(MyHotelList(0, i) & "," & MyHotelList(1, i) & "," & MyHotelList(2, i) & "," & _
                             MyHotelList(3, i) & "," & MyHotelList(4, i) & "," & MyHotelList(5, i))
        Next
        Writer.Close()
    End Sub

End Module
