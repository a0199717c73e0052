<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListGeter
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.webA = New System.Windows.Forms.WebBrowser()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.prgList = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'webA
        '
        Me.webA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.webA.Location = New System.Drawing.Point(12, 420)
        Me.webA.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webA.Name = "webA"
        Me.webA.Size = New System.Drawing.Size(20, 20)
        Me.webA.TabIndex = 0
        '
        'TimerStart
        '
        Me.TimerStart.Interval = 500
        '
        'prgList
        '
        Me.prgList.Location = New System.Drawing.Point(0, 0)
        Me.prgList.Maximum = 300
        Me.prgList.Name = "prgList"
        Me.prgList.Size = New System.Drawing.Size(299, 23)
        Me.prgList.TabIndex = 1
        '
        'ListGeter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 23)
        Me.Controls.Add(Me.prgList)
        Me.Controls.Add(Me.webA)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ListGeter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RateChecker 施設リスト更新中"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents webA As System.Windows.Forms.WebBrowser
    Friend WithEvents TimerStart As System.Windows.Forms.Timer
    Friend WithEvents prgList As System.Windows.Forms.ProgressBar

End Class
