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

    Private appPath As String
    ''' <summary>
    ''' WeekStr holds the weekday marks indexed by Weekday() (1 = 日 ... 7 = 土).
    ''' </summary>
    Private WeekStr() As String = {"", "(日)", "(月)", "(火)", "(水)", "(木)", "(金)", "(土)"}
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until a ReDim or an assignment gives it
    ''' elements, and indexing it before then throws.
    ''' </summary>
    Private MinRate() As String
    Private MaxRate() As String
#End Region
    Private AccessMode As Integer
    Private AccessHotelId As String
    Private AccessPlanId As String
    Private AccessRoomId As String
    Private AccessPsn As String
    Private BeforeCellX As Integer
    Private BeforeCellY As Integer

    Private mFlg As Boolean
    Private mvFlg As Boolean
    Private msX As Integer
    Private msY As Integer
    Private dRow As Integer

    ''' <summary>
    ''' ReDim Preserve keeps the contents of a two-dimensional array only when just its last
    ''' dimension changes, so any growth that must keep existing entries has to happen in that
    ''' dimension.
    ''' </summary>
    Private hlArry(,) As String
    Private RowColorArry(,) As System.Drawing.Color
    Private hlLen As Integer

    Private DispMaxflg As Boolean

    Private LinkPlanCode As String
    Private LinkRoomCode As String

    Private ToolTip1 As System.Windows.Forms.ToolTip

End Class
