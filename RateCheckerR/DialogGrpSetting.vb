' Lets the user edit a list of group names kept one per line in a text file. Load picks the plan
' or room group file from the dialog title and fills the grid; the up, down and delete buttons
' reorder or remove rows; OK rewrites the file from the grid. OK writes to FileName, which only
' Load sets.
Imports System.IO
Imports RateCheckerR.ModuleSystem
Public Class DialogGrpSetting
    Dim GrpType As Integer
    Dim GrpObj As Object
    Dim FileName As String = ""

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        On Error Resume Next

        Dim GrpN As String
        Dim FS As StreamWriter
        ' False overwrites rather than appends, so rows deleted in the grid drop out of the file.
        ' Only column 1 is written, and the numbering is rebuilt on the next load.
        FS = New StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
        ' A file that cannot be written keeps the dialog open.
        If FS Is Nothing Then Exit Sub

        For i As Integer = 0 To grdGrp.Rows.Count - 1
            GrpN = grdGrp.Item(1, i).Value '文字列比較 < > ' \ / ? : * " ｜
            GrpN = ChahgeGrpName(GrpN)

            If GrpN <> "" Then
                FS.WriteLine(GrpN)
            End If
        Next
        FS.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swaps characters reserved in Windows file names for full-width look-alikes and drops double
    ''' quotes, so "A/B?" becomes "A／B？". An empty name comes back unchanged, and OK then skips it.
    ''' </summary>
    Function ChahgeGrpName(ByVal ds As String) As String '文字列置換
        On Error Resume Next

        If ds <> "" Then
            ds = ds.Replace("\", "￥")
            ds = ds.Replace("/", "／")
            ds = ds.Replace("?", "？")
            ds = ds.Replace(":", "：")
            ds = ds.Replace("*", "＊")
            ds = ds.Replace(ControlChars.Quote, "")
            ds = ds.Replace(">", "＞")
            ds = ds.Replace("<", "＜")
            ds = ds.Replace("|", "｜")
        End If
        Return ds
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If grdGrp.CurrentRow Is Nothing OrElse grdGrp.CurrentRow.IsNewRow Then Exit Sub
        grdGrp.Rows.RemoveAt(grdGrp.CurrentRow.Index)
    End Sub


    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        On Error Resume Next

        Dim tmpV As String
        With grdGrp
            If .CurrentRow.Index < 1 Then Exit Sub
            Dim i As Integer = .CurrentRow.Index
            ' Column 0 holds the row number and stays in place, so only the name columns swap and
            ' the numbering keeps its order.
            For j As Integer = 1 To .Columns.Count - 1
                tmpV = .Item(j, i - 1).Value
                .Item(j, i - 1).Value = .Item(j, i).Value
                .Item(j, i).Value = tmpV
            Next
            .CurrentCell = grdGrp.Item(1, i - 1)
        End With
        grdGrp.Focus()
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        On Error Resume Next

        Dim tmpV As String
        With grdGrp
            ' The last grid row is the new-entry row. With five names, Count is 6 and index 4 is
            ' the last name, so an index above 3 has no name below it to swap with.
            If .CurrentRow.Index > grdGrp.Rows.Count - 3 Then Exit Sub
            Dim i As Integer = .CurrentRow.Index

            For j As Integer = 1 To .Columns.Count - 1
                tmpV = .Item(j, i + 1).Value
                .Item(j, i + 1).Value = .Item(j, i).Value
                .Item(j, i).Value = tmpV
            Next
            .CurrentCell = grdGrp.Item(1, i + 1)
        End With
        grdGrp.Focus()

    End Sub

    Private Sub DialogGrpSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        Dim FS As System.IO.StreamReader
        Dim StrLine As String
        Dim Sr(1) As String
        Dim i As Integer = 0

        ' A title containing the plan-group wording edits the plan file; any other title edits the
        ' room file.
        If InStr(Me.Text, "プラングループ") Then
            GrpType = 0
            GrpObj = PlanGrpNameList
            FileName = PlanGrpNameFile
        Else
            GrpType = 1
            GrpObj = RoomGrpNameList
            FileName = RoomGrpNameFile
        End If

        '表示 
        grdGrp.Rows.Clear()

        If Dir(FileName) = "" Then Exit Sub

        FS = New System.IO.StreamReader(FileName, System.Text.Encoding.Default)

        While FS.EndOfStream <> True
            i = i + 1
            StrLine = FS.ReadLine
            ' Rows are numbered from 1 in column 0, and the line's text goes in column 1, the
            ' column that OK writes back.
            Sr(0) = i
            Sr(1) = StrLine
            grdGrp.Rows.Add(Sr)
        End While
        FS.Close()
    End Sub
End Class
