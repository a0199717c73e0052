''' <summary>
''' Lets the user pick a group to apply to the selection in DialogGrpList. Picking a list item
''' writes its text into column 1 of each row that has a selected cell, then closes the dialog.
''' Escape closes it without changes.
''' </summary>
Public Class DialogChangeGrp
    ' 一括変更用グループリストダイアログ 2014/10/05
    Public SelectGrpItem As String
    ''' <summary>
    ''' 0 targets DialogGrpList.grdGrp; any other value targets grdScan. Set it before the user
    ''' picks.
    ''' </summary>
    Public SelectMode As Integer

    Private Sub lstGrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstGrp.KeyDown
        ' キー処理 2014/10/15
        If e.KeyCode = Keys.Escape Then
            Me.Close() '画面を閉じる
        End If
    End Sub

    Private Sub lstGrp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGrp.SelectedIndexChanged
        ' グループリストを選択した時の処理 2014/10/05 
        On Error Resume Next
        If SelectMode = 0 Then
            For Each c As DataGridViewCell In DialogGrpList.grdGrp.SelectedCells
                ' Only the row index is used, so two selected cells in row 3 both write row 3,
                ' column 1.
                DialogGrpList.grdGrp(1, c.RowIndex).Value = lstGrp.Text
            Next
        Else
            For Each c As DataGridViewCell In DialogGrpList.grdScan.SelectedCells
                DialogGrpList.grdScan(1, c.RowIndex).Value = lstGrp.Text
            Next
        End If
        ' Closes even after an error, since On Error Resume Next skips failing steps.
        Me.Close()
    End Sub

    Private Sub DialogChangeGrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' キー処理 2014/10/05
        If e.KeyCode = Keys.Escape Then
            Me.Close() '画面を閉じる
        End If
    End Sub
End Class
