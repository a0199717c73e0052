<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test output folder is the program folder: every assembly and data file of the program
''' lies there, as they do beside RateCheckerR.exe.
''' </summary>
Module TestHelper

    Public ReadOnly ProgramDir As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift-JIS")

    ''' <summary>
    ''' Puts the settings back to their defaults and removes the data files that an earlier test or run
    ''' left in the program folder.
    ''' </summary>
    Public Sub CleanProgramDir()
        For Each setting As Configuration.SettingsProperty In RateCheckerR.My.Settings.Properties
            RateCheckerR.My.Settings(setting.Name) = Convert.ChangeType(setting.DefaultValue, setting.PropertyType)
        Next
        For Each name As String In Directory.GetFiles(ProgramDir)
            Select Case Path.GetExtension(name).ToLower()
                Case ".txt", ".html", ".rtp"
                    File.Delete(name)
            End Select
        Next
        File.Delete(Path.Combine(ProgramDir, "MyHotelList.csv"))
        For Each name As String In {"ratecal", "Par", "nhcal", "xhcal", "nrcal", "txrcal", "npcal", "xpcal"}
            If Directory.Exists(Path.Combine(ProgramDir, name)) Then Directory.Delete(Path.Combine(ProgramDir, name), True)
        Next
    End Sub

    ''' <summary>
    ''' Writes a data file of the program folder in Shift-JIS with CRLF line ends, as the program and
    ''' its module do on Windows.
    ''' </summary>
    Public Sub WriteFile(ByVal name As String, ByVal ParamArray lines() As String)
        Dim full As String = Path.Combine(ProgramDir, name)
        Directory.CreateDirectory(Path.GetDirectoryName(full))
        File.WriteAllText(full, String.Join(vbCrLf, lines) & vbCrLf, ShiftJis)
    End Sub

    Public Function ReadLines(ByVal name As String) As String()
        Return File.ReadAllLines(Path.Combine(ProgramDir, name), ShiftJis)
    End Function

    ''' <summary>
    ''' Lets the forms run, timers included, until the condition holds or the time is up.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Hands the first shown form of type T to the action, from a timer, so that it also runs while
    ''' a modal dialog holds the thread. An exception closes the form and is kept in Failure.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim watch As New Timer With {.Interval = 50}
        Failure = Nothing
        AddHandler watch.Tick,
            Sub()
                For Each shown As Form In Application.OpenForms
                    If TypeOf shown Is T AndAlso shown.Visible Then
                        watch.Stop()
                        Try
                            action(DirectCast(shown, T))
                        Catch ex As Exception
                            Failure = ex
                            shown.Close()
                        End Try
                        Exit For
                    End If
                Next
            End Sub
        watch.Start()
    End Sub

    Public Failure As Exception

    ''' <summary>
    ''' Starts the main window as a later start does and waits until it shows the rates.
    ''' </summary>
    Public Function StartMain() As FormMain
        RateCheckerR.My.Settings.FirstTime = True
        Dim main As New FormMain
        main.Show()
        Assert.True(WaitFor(Function() main.Visible AndAlso Not main.TimerStart.Enabled))
        Return main
    End Function

    ''' <summary>
    ''' The rows of a grid that a user sees, as the text of one column.
    ''' </summary>
    Public Function VisibleRows(ByVal grid As DataGridView, ByVal column As Integer) As String()
        Return (From row As DataGridViewRow In grid.Rows
                Where row.Visible AndAlso Not row.IsNewRow
                Select CStr(row.Cells(column).Value)).ToArray()
    End Function

End Module
