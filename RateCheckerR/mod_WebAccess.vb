''' <summary>
''' Automates a page loaded in a WinForms WebBrowser by finding elements by tag, name or attribute
''' and then setting values, checking boxes, selecting options, clicking or submitting forms. Most
''' helpers return 0 when they acted and -1 when nothing matched or an error occurred. WEB_Click and
''' WEB_Click_Blank instead return -1 plus the number of matches when the target position is never
''' reached. The click and submit helpers clear the shared WebCompletedFlg before acting, and
''' WebWait then polls that flag, so a caller acts first and waits afterwards.
''' </summary>
Module mod_WebAccess
    Public Sub RateModuleDownload()
        ' Hands the fixed address to the shell, which opens it with the system's default handler.
        Process.Start("http://www.ratemodules.example/ratechecker/RateChecker Background Module.zip")
    End Sub
    ''' <summary>
    ''' Completion signal shared between the click helpers, which clear it, and WebWait, which reads
    ''' it and resets it once it is True.
    ''' </summary>
    Public WebCompletedFlg As Boolean

    ''' <summary>
    ''' Polls the flag every 100 ms and calls DoEvents between checks so UI messages keep being
    ''' processed during the wait. The check runs 1201 times, which is about two minutes, before
    ''' giving up.
    ''' </summary>
    Function WebWait(ByVal WebNo As Integer) As Boolean
        On Error Resume Next
        Dim i As Integer = 0
WebWaitLoop:
        If WebCompletedFlg = True Then
            ' Reset on success so the next wait cannot see a stale True.
            WebCompletedFlg = False
            Return True
        End If
        Threading.Thread.Sleep(100)
        System.Windows.Forms.Application.DoEvents()
        i = i + 1
        If i <= 1200 Then GoTo WebWaitLoop
        ' On timeout, one more short pump runs and the flag is cleared before returning False.
        Threading.Thread.Sleep(200)
        System.Windows.Forms.Application.DoEvents()
        WebCompletedFlg = False
        Return False
    End Function
    ''' <summary>
    ''' Assigns the value to every INPUT with that name rather than only the first, so the last
    ''' match receives it last. Returns 0 if any input matched.
    ''' </summary>
    Function WEB_SetValueLast(ByVal BrowserName As WebBrowser, ByVal TagName As String, ByVal ValueName As String) As Integer
        Dim e As Object
        Dim theElementCollection As Object
        Dim output As Integer
        Dim Complete As Boolean = False

        On Error GoTo ErrorPassBC

        output = -1
        ' Elements are late-bound, so name and SetAttribute are resolved at run time; any failure
        ' jumps to the -1 exit.
        theElementCollection = BrowserName.Document.GetElementsByTagName("INPUT")
        For Each e In theElementCollection
            If e.name = TagName Then
                e.SetAttribute("value", ValueName)
                output = 0
            End If
        Next
        Return output

ErrorPassBC:
        Return -1

    End Function
    ''' <summary>
    ''' Unlike WEB_Radio_Check, this keeps scanning and sets Checked on every input whose name and
    ''' value both match.
    ''' </summary>
    Function WEB_Radio_CheckLast(ByVal BrowserName As WebBrowser, ByVal TagName As String, ByVal IdName As String)
        On Error Resume Next
        Dim ElementCollection As Object
        Dim TagElement As Object
        Dim Output As Integer = -1
        ElementCollection = BrowserName.Document.GetElementsByTagName("INPUT")
        For Each TagElement In ElementCollection
            If TagElement.Name = TagName Then
                If TagElement.getAttribute("value") = IdName Then
                    TagElement.setAttribute("Checked", "true")
                    Output = 0
                End If
            End If
        Next
        Return Output
    End Function
    ''' <summary>
    ''' Takes only the first element with that name; if there is none, indexing fails and the
    ''' handler returns -1.
    ''' </summary>
    Function WEB_SetValue(ByVal BrowserName As WebBrowser, ByVal TagName As String, ByVal ValueName As String) As Integer
        On Error GoTo ErrorPass
        BrowserName.Document.All.GetElementsByName(TagName)(0).SetAttribute("value", ValueName)
        Return 0
ErrorPass:
        Return -1
    End Function
    ''' <summary>
    ''' Submits the first element of the given tag whose ACTION attribute equals ActionName exactly.
    ''' Returns 0 once it submits and -1 if nothing matches.
    ''' </summary>
    Function WEB_Click_FORM(ByVal BrowserName As WebBrowser, ByVal TagKind As String, ByVal ActionName As String, ByVal WebNo As Integer) As Integer
        Dim TagElement As Object
        Dim ElementCollection As Object
        Dim getTagName As String
        Dim output As Integer = -1

        On Error GoTo ErrorPass

        WebCompletedFlg = False
        ElementCollection = BrowserName.Document.GetElementsByTagName(TagKind)
        For Each TagElement In ElementCollection
            getTagName = TagElement.getAttribute("ACTION")
            If getTagName = ActionName Then
                TagElement.InvokeMember("submit")
                Return 0
            End If
        Next
        Return output
ErrorPass:
        Return -1
    End Function
    ''' <summary>
    ''' TagKind2 chooses which property is compared. An unrecognised choice yields "" for every
    ''' element, so nothing matches.
    ''' </summary>
    Function WEB_Click(ByVal BrowserName As WebBrowser, ByVal TagKind1 As String, ByVal TagKind2 As String, ByVal ValueName As String, ByVal Mode As Byte, ByVal TagNo As Integer, ByVal WebNo As Integer) As Integer
        Dim ElementCollection As Object
        Dim TagElement As Object
        Dim getTagName As String
        Dim Output As Integer = -1

        On Error GoTo ErrorPass

        WebCompletedFlg = False
        ElementCollection = BrowserName.Document.GetElementsByTagName(TagKind1)
        For Each TagElement In ElementCollection
            Select Case TagKind2
                Case "Name"
                    getTagName = TagElement.Name
                Case "Id"
                    getTagName = TagElement.Id
                Case "Tytle"
                    getTagName = TagElement.getAttribute("Tytle")
                Case "Href"
                    getTagName = TagElement.getAttribute("href")
                Case "Src"
                    getTagName = TagElement.getAttribute("src")
                Case "Value"
                    getTagName = TagElement.getAttribute("value")
                Case "Alt"
                    getTagName = TagElement.getAttribute("alt")
                Case "InnerText"
                    getTagName = TagElement.InnerText
                Case Else
                    getTagName = ""
            End Select

            ' Elements whose chosen property is empty are skipped, even when ValueName is also
            ' empty.
            If Not getTagName = "" Then
                ' Mode 0 needs an exact match. Mode 1 accepts any value containing ValueName,
                ' because a nonzero InStr position counts as true.
                If (Mode = 0 And getTagName = ValueName) Or (Mode = 1 And InStr(getTagName, ValueName)) Then

                    Output = Output + 1
                    ' TagNo counts down once per match and the click fires when it reaches 1 or
                    ' less. With TagNo 3, the first match leaves 2 and the second leaves 1, so the
                    ' second match is clicked. TagNo 0, 1 or 2 all click the first match.
                    TagNo = TagNo - 1
                    If TagNo <= 1 Then
                        TagElement.InvokeMember("Click")
                        Return 0
                    End If
                End If
            End If
        Next
        ' Reached only when no click happened: -1 plus the match count. Two matches with TagNo 5
        ' return 1.
        Return Output

ErrorPass:
        Return -1

    End Function
    ''' <summary>
    ''' Same matching and countdown as WEB_Click, but passes "blank" as an argument to the Click
    ''' invocation.
    ''' </summary>
    Function WEB_Click_Blank(ByVal BrowserName As WebBrowser, ByVal TagKind1 As String, ByVal TagKind2 As String, ByVal ValueName As String, ByVal Mode As Byte, ByVal TagNo As Integer, ByVal WebNo As Integer) As Integer

        Dim ElementCollection As Object
        Dim TagElement As Object
        Dim getTagName As String
        Dim Output As Integer = -1

        On Error GoTo ErrorPass

        WebCompletedFlg = False

        ElementCollection = BrowserName.Document.GetElementsByTagName(TagKind1)
        For Each TagElement In ElementCollection
            Select Case TagKind2
                Case "Name"
                    getTagName = TagElement.Name
                Case "Id"
                    getTagName = TagElement.Id
                Case "Tytle"
                    getTagName = TagElement.getAttribute("Tytle")
                Case "Href"
                    getTagName = TagElement.getAttribute("href")
                Case "Src"
                    getTagName = TagElement.getAttribute("src")
                Case "Value"
                    getTagName = TagElement.getAttribute("value")
                Case "Alt"
                    getTagName = TagElement.getAttribute("alt")
                Case "InnerText"
                    getTagName = TagElement.InnerText
                Case Else
                    getTagName = ""
            End Select
            If Not getTagName = "" Then
                If (Mode = 0 And getTagName = ValueName) Or (Mode = 1 And InStr(getTagName, ValueName)) Then
                    Output = Output + 1
                    TagNo = TagNo - 1
                    If TagNo <= 1 Then
                        TagElement.InvokeMember("Click", "blank")
                        Return 0
                    End If
                End If
            End If
        Next
        Return Output

ErrorPass:
        Return -1
    End Function
    ''' <summary>
    ''' Uses the same countdown as WEB_Click, where TagNo 2 or less selects the first INPUT with
    ''' that name. It stops after setting one box.
    ''' </summary>
    Function WEB_SetCheckBox(ByVal BrowserName As WebBrowser, ByVal TagName As String, ByVal CheckedFlg As Boolean, ByVal TagNo As Integer)
        On Error Resume Next
        Dim ElementCollection As Object
        Dim TagElement As Object
        Dim Output As Integer = -1

        ElementCollection = BrowserName.Document.GetElementsByTagName("INPUT")
        For Each TagElement In ElementCollection
            If TagElement.Name = TagName Then
                TagNo = TagNo - 1
                If TagNo <= 1 Then
                    If CheckedFlg = True Then
                        TagElement.setAttribute("Checked", "true")
                    Else
                        ' An empty Checked value is how this helper unchecks the box.
                        TagElement.setAttribute("Checked", "")
                    End If
                    Output = 0
                    Exit For
                End If
            End If
        Next

        Return Output
    End Function
    ''' <summary>
    ''' Checks only the first input whose name and value both match, then stops.
    ''' </summary>
    Function WEB_Radio_Check(ByVal BrowserName As WebBrowser, ByVal TagName As String, ByVal IdName As String)
        On Error Resume Next
        Dim ElementCollection As Object
        Dim TagElement As Object
        Dim Output As Integer = -1
        ElementCollection = BrowserName.Document.GetElementsByTagName("INPUT")
        For Each TagElement In ElementCollection
            If TagElement.Name = TagName Then
                If TagElement.getAttribute("value") = IdName Then
                    TagElement.setAttribute("Checked", "true")
                    Output = 0
                    Exit For
                End If
            End If
        Next
        Return Output
    End Function
    ''' <summary>
    ''' Searches every OPTION in the document, not one list, and selects the first one whose value
    ''' attribute equals ValName.
    ''' </summary>
    Function WEB_List_Select(ByVal BrowserName As WebBrowser, ByVal ValName As String)
        On Error Resume Next
        Dim ElementCollection As Object
        Dim TagElement As Object
        Dim Output As Integer = -1
        ElementCollection = BrowserName.Document.GetElementsByTagName("OPTION")
        For Each TagElement In ElementCollection
            If TagElement.getAttribute("value") = ValName Then
                TagElement.setAttribute("selected", "selected")
                Output = 0
                Exit For
            End If
        Next
        Return Output
    End Function
    ''' <summary>
    ''' Same as WEB_List_Select but compares the option's visible inner text. Under Resume Next, an
    ''' element that fails the comparison is simply passed over.
    ''' </summary>
    Function WEB_List_Select_Text(ByVal BrowserName As WebBrowser, ByVal ValName As String)
        On Error Resume Next
        Dim ElementCollection As Object
        Dim TagElement As Object
        Dim Output As Integer = -1
        ElementCollection = BrowserName.Document.GetElementsByTagName("OPTION")
        For Each TagElement In ElementCollection
            If TagElement.innertext = ValName Then
                TagElement.setAttribute("selected", "selected")
                Output = 0
                Exit For
            End If
        Next
        Return Output
    End Function

End Module
