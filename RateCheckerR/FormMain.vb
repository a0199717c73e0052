Option Strict Off
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    '表示：当月へボタン
    '表示：翌月へボタン
    '表示：部屋グループの表示・非表示用チェックボックス
    '表示：プランの表示・非表示用チェックボックス
    '表示：アクセス度の前月比割合（上昇）
    '表示：アクセス度の前月比割合（減少）
    '表示：アクセス度の前月比割合（前月値が0の時）
    '表示：アクセス度の前月比割合（満室時）

#Region "クラス定数、変数定義"
    '起動フラグ
    Private StartDispMode As Boolean = True

    ''' <summary>
    ''' Nothing until assigned.
    ''' </summary>
    Private appPath As String
    ''' <summary>
    ''' WeekStr holds the weekday marks indexed by Weekday() (1 = 日 ... 7 = 土). The other arrays are
    ''' declared without bounds. They stay Nothing until ReDim or assignment, and indexing them
    ''' before that throws NullReferenceException.
    ''' </summary>
    Private WeekStr() As String = {"", "(日)", "(月)", "(火)", "(水)", "(木)", "(金)", "(土)"}
    Private MinRate() As String
    Private MaxRate() As String
#End Region
    ''' <summary>
    ''' Integer fields start at 0 and String fields start as Nothing. They keep those values until
    ''' first assigned.
    ''' </summary>
    Private AccessMode As Integer
    Private AccessHotelId As String
    Private AccessPlanId As String
    Private AccessRoomId As String
    Private AccessPsn As String
    ''' <summary>
    ''' Both start at 0, which is also a valid row and column index. The initial value therefore
    ''' cannot be read as "no previous cell".
    ''' </summary>
    Private BeforeCellX As Integer
    Private BeforeCellY As Integer

    ''' <summary>
    ''' The flags start as False and the coordinates and row start at 0.
    ''' </summary>
    Private mFlg As Boolean
    Private mvFlg As Boolean
    Private msX As Integer
    Private msY As Integer
    Private dRow As Integer

    ''' <summary>
    ''' Two-dimensional, and Nothing until sized. hlLen is a separate field, so the array does not
    ''' update it when it is resized.
    ''' </summary>
    Private hlArry(,) As String
    ''' <summary>
    ''' Holds System.Drawing.Color values. Unset elements hold Color.Empty, not a visible color.
    ''' </summary>
    Private RowColorArry(,) As System.Drawing.Color
    Private hlLen As Integer

    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Private DispMaxflg As Boolean

    ''' <summary>
    ''' Both start as Nothing until assigned.
    ''' </summary>
    Private LinkPlanCode As String
    Private LinkRoomCode As String

    ''' <summary>
    ''' Not declared WithEvents, so its events can only be wired with AddHandler. It is not created
    ''' here and stays Nothing until constructed.
    ''' </summary>
    Private ToolTip1 As System.Windows.Forms.ToolTip

End Class
