<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogGrpList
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabGrp = New System.Windows.Forms.TabControl()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.labelTopLocation = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnScan = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtScan = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.grdScan = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colScanGrpName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.grdGrp = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGrpName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabGrp.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        CType(Me.grdScan,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.grdGrp,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(524, 597)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 33)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Location = New System.Drawing.Point(3, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 27)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'TabGrp
        '
        Me.TabGrp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TabGrp.Controls.Add(Me.TabPage0)
        Me.TabGrp.Location = New System.Drawing.Point(5, 30)
        Me.TabGrp.Multiline = true
        Me.TabGrp.Name = "TabGrp"
        Me.TabGrp.SelectedIndex = 0
        Me.TabGrp.Size = New System.Drawing.Size(664, 564)
        Me.TabGrp.TabIndex = 1
        '
        'TabPage0
        '
        Me.TabPage0.Controls.Add(Me.labelTopLocation)
        Me.TabPage0.Location = New System.Drawing.Point(4, 22)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage0.Size = New System.Drawing.Size(656, 538)
        Me.TabPage0.TabIndex = 0
        Me.TabPage0.Text = "未振分け"
        Me.TabPage0.UseVisualStyleBackColor = true
        '
        'labelTopLocation
        '
        Me.labelTopLocation.AutoSize = true
        Me.labelTopLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labelTopLocation.Location = New System.Drawing.Point(3, 8)
        Me.labelTopLocation.Name = "labelTopLocation"
        Me.labelTopLocation.Size = New System.Drawing.Size(40, 14)
        Me.labelTopLocation.TabIndex = 0
        Me.labelTopLocation.Text = "Label1"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(15, 603)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 27)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "更新"
        '
        'btnScan
        '
        Me.btnScan.Location = New System.Drawing.Point(334, 5)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(78, 24)
        Me.btnScan.TabIndex = 5
        Me.btnScan.Text = "検索"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "<未振分け>からキーワード検索"
        '
        'txtScan
        '
        Me.txtScan.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.txtScan.Location = New System.Drawing.Point(162, 5)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(173, 22)
        Me.txtScan.TabIndex = 7
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(561, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 24)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "グループ名称設定"
        '
        'grdScan
        '
        Me.grdScan.AllowUserToAddRows = false
        Me.grdScan.AllowUserToDeleteRows = false
        Me.grdScan.AllowUserToResizeColumns = false
        Me.grdScan.AllowUserToResizeRows = false
        Me.grdScan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.grdScan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdScan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.colScanGrpName})
        Me.grdScan.Location = New System.Drawing.Point(17, 80)
        Me.grdScan.Name = "grdScan"
        Me.grdScan.RowHeadersVisible = false
        Me.grdScan.RowTemplate.Height = 21
        Me.grdScan.Size = New System.Drawing.Size(642, 491)
        Me.grdScan.TabIndex = 10
        Me.grdScan.Visible = false
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.HeaderText = "検索キーワード"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = true
        '
        'colScanGrpName
        '
        Me.colScanGrpName.HeaderText = "グループ名称"
        Me.colScanGrpName.Name = "colScanGrpName"
        Me.colScanGrpName.Width = 160
        '
        'grdGrp
        '
        Me.grdGrp.AllowUserToAddRows = false
        Me.grdGrp.AllowUserToDeleteRows = false
        Me.grdGrp.AllowUserToResizeColumns = false
        Me.grdGrp.AllowUserToResizeRows = false
        Me.grdGrp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.grdGrp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdGrp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.colGrpName})
        Me.grdGrp.Location = New System.Drawing.Point(17, 94)
        Me.grdGrp.Name = "grdGrp"
        Me.grdGrp.RowHeadersVisible = false
        Me.grdGrp.RowTemplate.Height = 21
        Me.grdGrp.Size = New System.Drawing.Size(642, 491)
        Me.grdGrp.TabIndex = 9
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "キーワード"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = true
        '
        'colGrpName
        '
        Me.colGrpName.HeaderText = "グループ名称"
        Me.colGrpName.Name = "colGrpName"
        Me.colGrpName.Width = 160
        '
        'DialogGrpList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(676, 635)
        Me.Controls.Add(Me.grdScan)
        Me.Controls.Add(Me.grdGrp)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtScan)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnScan)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabGrp)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "DialogGrpList"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogGrpList"
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TabGrp.ResumeLayout(false)
        Me.TabPage0.ResumeLayout(false)
        Me.TabPage0.PerformLayout
        CType(Me.grdScan,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.grdGrp,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabGrp As System.Windows.Forms.TabControl
    Friend WithEvents TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents labelTopLocation As System.Windows.Forms.Label
    Friend WithEvents btnScan As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtScan As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents grdScan As System.Windows.Forms.DataGridView
    Friend WithEvents grdGrp As System.Windows.Forms.DataGridView
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGrpName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colScanGrpName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage()
End Class
