' Edits an ordered list of room-group rules, each a group name, a pattern and a match type (exact
' or partial). On load the grid is filled from the shared RoomGrpList array, and the list box
' shows the room types in tRoomFlie that no grid row matches. OK copies the grid back into
' RoomGrpList and rewrites RoomGrpListFile. ConvRoomGrpGrd stops at the first matching row, so the
' Up and Down buttons set rule priority. Text comparison makes = and InStr ignore case here.
Option Compare Text

Imports System.IO
Imports System.Text

Public Class DialogRoomGrpSetting

	Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
		On Error Resume Next

		Dim i As Integer

		' Leaves out the new-row placeholder: a grid of 4 rows gives 3 entries.
		RoomGrpListLen = grdGrpType.Rows.Count - 1
		' Preserve can resize only the last dimension, which is the one that varies here.
		ReDim Preserve RoomGrpList(2, RoomGrpListLen - 1)

		For i = 0 To RoomGrpListLen - 1
			RoomGrpList(0, i) = grdGrpType.Item(0, i).Value
			RoomGrpList(1, i) = grdGrpType.Item(1, i).Value
			RoomGrpList(2, i) = grdGrpType.Item(2, i).Value
		Next
		SaveRoomGrpList()
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub


	Private Sub grdGrpType_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdGrpType.CellContentClick

	End Sub

	Private Sub DialogRoomGrpSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		On Error Resume Next

		Dim wRoomGrp As String()
		Dim i As Integer

		ReDim wRoomGrp(2)

		' ConvRoomGrpGrd compares column 2 against these exact strings, so they must stay
		' identical.
		colType.Items.Clear()
		colType.Items.Add("完全一致")
		colType.Items.Add("部分一致")

		' The loop below reads RoomGrpListLen entries of RoomGrpList after this call.
		LoadRoomGrpList()

		grdGrpType.Rows.Clear()
		For i = 0 To RoomGrpListLen - 1
			wRoomGrp(0) = RoomGrpList(0, i)
			wRoomGrp(1) = RoomGrpList(1, i)
			wRoomGrp(2) = RoomGrpList(2, i)
			grdGrpType.Rows.Add(wRoomGrp)
		Next

		' Must come after the grid is filled, because the room list is filtered against the grid
		' rows.
		SelectRoomList()

	End Sub

	Private Sub SaveRoomGrpList()
		On Error Resume Next

		Dim sw As StreamWriter
		Dim wstr As String
		Dim i As Integer

		' False overwrites the file, so it holds only the rows written below.
		sw = New StreamWriter(RoomGrpListFile, False, Encoding.GetEncoding("Shift-JIS"))

		For i = 0 To RoomGrpListLen - 1
			' Rows with no group name are dropped, including rows added by double-clicking and
			' never named.
			If RoomGrpList(0, i) <> "" Then
				wstr = RoomGrpList(0, i) & "|" & RoomGrpList(1, i) & "|" & RoomGrpList(2, i)
				sw.WriteLine(wstr)
			End If

		Next

		sw.Close()
	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		SelectRoomList()
	End Sub

	' 未選択状態のルームタイプを取り出す
	Private Sub SelectRoomList()
		On Error Resume Next

		Dim sr As StreamReader
		Dim ss As String
		Dim wstr As String

		Me.lstRoomList.Items.Clear()

		' Dir returns an empty string when the file does not exist, which leaves the list empty.
		If Dir(tRoomFlie) = "" Then
			Exit Sub
		End If

		' Reading goes through a copy, which Kill deletes afterwards, so the original file is not
		' opened.
		FileCopy(tRoomFlie, tRoomSubFile)

		sr = New StreamReader(tRoomSubFile, Encoding.Default)

		Do Until sr.EndOfStream
			ss = sr.ReadLine()

			' Only lines that no rule claims are listed.
			wstr = ConvRoomGrpGrd(ss)
			If wstr = "" Then
				Me.lstRoomList.Items.Add(ss)
			End If
		Loop
		sr.Close()

		Kill(tRoomSubFile)

	End Sub

	Private Function ConvRoomGrpGrd(ByVal ds As String) As String
		On Error Resume Next

		Dim i As Integer
		Dim wstr As String

		wstr = ""
		' Rows are tried top to bottom and the first match wins. The placeholder row's empty type
		' matches neither case.
		For i = 0 To grdGrpType.Rows.Count - 1
			Select Case grdGrpType.Item(2, i).Value
				Case "完全一致"
					If (ds <> "") And (ds = grdGrpType.Item(1, i).Value) Then
						wstr = grdGrpType.Item(0, i).Value
						Exit For
					End If
				Case "部分一致"
					' An empty pattern is skipped because InStr finds an empty string at position
					' 1 and would match every line. Pattern "ツイン" matches "和室ツイン", where InStr
					' returns 3.
					If (grdGrpType.Item(1, i).Value <> "") _
								And (InStr(ds, grdGrpType.Item(1, i).Value) <> 0) Then
						wstr = grdGrpType.Item(0, i).Value
						Exit For
					End If
			End Select
		Next
		ConvRoomGrpGrd = wstr
	End Function

	Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
		' The placeholder row cannot be deleted.
		If grdGrpType.CurrentRow Is Nothing OrElse grdGrpType.CurrentRow.IsNewRow Then
			Exit Sub
		End If
		grdGrpType.Rows.RemoveAt(grdGrpType.CurrentRow.Index)
	End Sub

	Private Sub grdGrpType_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdGrpType.CellValueChanged
		On Error Resume Next

		If grdGrpType.Rows.Count <= 1 Then
			Exit Sub
		End If

		If grdGrpType.CurrentRow.Index > 0 AndAlso (grdGrpType.CurrentCell.ColumnIndex = 0 Or grdGrpType.CurrentCell.ColumnIndex = 1) Then
			' A row whose name or pattern is edited while its type is blank gets partial match by
			' default.
			If grdGrpType.Item(2, grdGrpType.CurrentRow.Index).Value = "" Then
				grdGrpType.Item(2, grdGrpType.CurrentRow.Index).Value = "部分一致"
			End If
		End If

	End Sub

	Private Sub lstRoomList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRoomList.DoubleClick
		On Error Resume Next

		Dim wAddRoom As String()

		ReDim wAddRoom(2)
		wAddRoom(0) = ""
		' Only the pattern is filled in. The group name stays empty until the user types one.
		wAddRoom(1) = lstRoomList.SelectedItem.ToString()
		wAddRoom(2) = "部分一致"

		grdGrpType.Rows.Add(wAddRoom)

	End Sub

	Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
		On Error Resume Next

		Dim wstr As String
		Dim i As Integer
		Dim wRowIndex As Integer

		' Rows.Count - 1 is the placeholder and Rows.Count - 2 the last real row, which stays; a row
		' never swaps with the placeholder.
		If grdGrpType.CurrentRow.Index > grdGrpType.Rows.Count - 3 Then
			Exit Sub
		End If

		wRowIndex = grdGrpType.CurrentRow.Index

		' Swaps the two rows cell by cell across every column.
		For i = 0 To grdGrpType.Columns.Count - 1
			wstr = grdGrpType.Item(i, wRowIndex + 1).Value
			grdGrpType.Item(i, wRowIndex + 1).Value = grdGrpType.Item(i, wRowIndex).Value
			grdGrpType.Item(i, wRowIndex).Value = wstr
		Next
		' Moves the current cell with the row, so repeated clicks keep moving the same rule.
		grdGrpType.CurrentCell = grdGrpType.Item(0, wRowIndex + 1)
		grdGrpType.Focus()

	End Sub

	Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
		On Error Resume Next

		Dim wstr As String
		Dim i As Integer
		Dim wRowIndex As Integer

		' The first row cannot move up.
		If grdGrpType.CurrentRow.Index < 1 Then
			Exit Sub
		End If

		wRowIndex = grdGrpType.CurrentRow.Index

		For i = 0 To grdGrpType.Columns.Count - 1
			wstr = grdGrpType.Item(i, wRowIndex - 1).Value
			grdGrpType.Item(i, wRowIndex - 1).Value = grdGrpType.Item(i, wRowIndex).Value
			grdGrpType.Item(i, wRowIndex).Value = wstr
		Next
		grdGrpType.CurrentCell = grdGrpType.Item(0, wRowIndex - 1)
		grdGrpType.Focus()
	End Sub
End Class
