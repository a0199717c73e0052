Module ModuleSystem

    Public ApplicationDir As String
    Public RateCalDir As String
    Public TimeStampFile As String
    Public StartMoniterFile As String
    Public EndMoniterFile As String
    Public EndModuleFile As String
    Public TargetAppFile As String
    Public StartUpFile As String
    Public SettingDataFile As String
    Public PlanGrpNameFile As String
    Public RoomGrpNameFile As String
    Public PlanGrpListFile As String
    Public RoomGrpListFile As String
    Public tPlanFile As String
    Public tRoomFlie As String
    Public tPlanSubFile As String
    Public tRoomSubFile As String
    Public MyHotelListFile As String
    Public PrefFileName As String
    Public AreaFileName As String

    Public PlanGrpNameList() As String
    Public RoomGrpNameList() As String

    ''' <summary>
    ''' 振分け一覧 0-キーワード 1-グループ 2-予備
    ''' </summary>
    Public PlanGrpList(,) As String
    Public PlanGrpListLen As Integer
    Public RoomGrpList(,) As String
    Public RoomGrpListLen As Integer

    ''' <summary>
    ''' お気に入り施設 0-No 1-施設名 2-都道府県 3-地域 4-URL 5-ID
    ''' </summary>
    Public HotelList(,) As String
    Public HotelListLen As Integer
    ''' <summary>
    ''' 都道府県一覧 0-区分 1-都道府県 2-都道府県海外
    ''' </summary>
    Public PrefList(,) As String
    Public PrefListLen As Integer
    ''' <summary>
    ''' 地域一覧 0-ID 1-都道府県 2-地域 3-楽天地域コード
    ''' </summary>
    Public AreaList(,) As String
    Public AreaListLen As Integer

    ''' <summary>
    ''' Every file lies in the program folder, shared with the background module and the list
    ''' libraries. ApplicationDir has no trailing separator.
    ''' </summary>
    Public Sub SettingSystemDir()
        ApplicationDir = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)

        RateCalDir = ApplicationDir & "\ratecal"
        TimeStampFile = ApplicationDir & "\TimeStamp.txt"
        StartMoniterFile = ApplicationDir & "\StartMoniter.txt"
        EndMoniterFile = ApplicationDir & "\EndMoniter.txt"
        EndModuleFile = ApplicationDir & "\EndModule.txt"
        TargetAppFile = ApplicationDir & "\RateModule.exe"
        StartUpFile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\Programs\Startup\RateModule.exe"
        SettingDataFile = ApplicationDir & "\ModuleSetting.txt"
        PlanGrpNameFile = ApplicationDir & "\PlanGrpName.txt"
        RoomGrpNameFile = ApplicationDir & "\RoomGrpName.txt"
        PlanGrpListFile = ApplicationDir & "\PlanGrpList.txt"
        RoomGrpListFile = ApplicationDir & "\RoomGrpList.txt"
        tPlanFile = ApplicationDir & "\tPlan.txt"
        tRoomFlie = ApplicationDir & "\tRoom.txt"
        tPlanSubFile = ApplicationDir & "\tPlanSub.txt"
        tRoomSubFile = ApplicationDir & "\tRoomSub.txt"
        MyHotelListFile = ApplicationDir & "\MyHotelList.csv"
        PrefFileName = ApplicationDir & "\PrefName.csv"
        AreaFileName = ApplicationDir & "\areaList.txt"
    End Sub

    Public Sub LoadPlanGrpList()
        PlanGrpListLen = LoadList(PlanGrpListFile, "|"c, PlanGrpList)
    End Sub

    Public Sub LoadRoomGrpList()
        RoomGrpListLen = LoadList(RoomGrpListFile, "|"c, RoomGrpList)
    End Sub

    ''' <summary>
    ''' 都道府県・地域・お気に入り施設を読み込む
    ''' </summary>
    Public Sub LoadMyHotelListFile()
        PrefListLen = LoadList(PrefFileName, ","c, PrefList)
        AreaListLen = LoadList(AreaFileName, vbTab, AreaList)
        HotelListLen = LoadList(MyHotelListFile, ","c, HotelList)
    End Sub

    ''' <summary>
    ''' Splits each line of the file into a column of List, up to six fields, and returns the line
    ''' count; a missing file gives 0. Rows are the last dimension, as the forms grow them.
    ''' </summary>
    Private Function LoadList(ByVal FileName As String, ByVal Delimiter As Char, ByRef List(,) As String) As Integer
        Dim Lines() As String = New String() {}
        Dim Items() As String

        If IO.File.Exists(FileName) Then Lines = IO.File.ReadAllLines(FileName, System.Text.Encoding.Default)
        ReDim List(5, Math.Max(Lines.Length - 1, 0))
        For i As Integer = 0 To Lines.Length - 1
            Items = Lines(i).Split(Delimiter)
            For j As Integer = 0 To Math.Min(Items.Length, 6) - 1
                List(j, i) = Items(j)
            Next
        Next
        Return Lines.Length
    End Function

    Public Function ConvPlanGrp(ByVal Name As String) As String
        Return ConvGrp(PlanGrpList, PlanGrpListLen, Name)
    End Function

    Public Function ConvRoomGrp(ByVal Name As String) As String
        Return ConvGrp(RoomGrpList, RoomGrpListLen, Name)
    End Function

    ''' <summary>
    ''' The group assigned to the name in a keyword|group list; "" when the name is not listed or is
    ''' 未振分け.
    ''' </summary>
    Private Function ConvGrp(ByVal GrpList(,) As String, ByVal GrpListLen As Integer, ByVal Name As String) As String
        For i As Integer = 0 To GrpListLen - 1
            If GrpList(0, i) = Name Then
                If GrpList(1, i) = "未振分け" Then Return ""
                Return GrpList(1, i)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Writes the settings that the background module reads, a "name=value" line each.
    ''' </summary>
    Public Sub SaveSettingData()
        Dim Writer As New IO.StreamWriter(SettingDataFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

        For Each Name As String In New String() {"NormalPlan", "TodayPlan", "BackGroundModule", "GetMonthCount", "ThreadCount", _
                "ThreadPaformance", "GetTime", "StartMode", "AllowDelete", "DeleteMonth", "AllowLongStay", "NoGrpCheck", _
                "NoDataDisp", "NoRoomNoDisp", "FavFix", "FavLines", "FixLine"}
            Writer.WriteLine(Name & "=" & My.Settings(Name))
        Next
        Writer.Close()
    End Sub

    ''' <summary>
    ''' True while a process of the background module's name runs.
    ''' </summary>
    Public Function CheckModule() As Boolean
        Return Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(TargetAppFile)).Length > 0
    End Function

End Module
