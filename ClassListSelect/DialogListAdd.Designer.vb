<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogListAdd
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkPref47 = New System.Windows.Forms.CheckBox()
        Me.chkArea1 = New System.Windows.Forms.CheckBox()
        Me.chkPref1 = New System.Windows.Forms.CheckBox()
        Me.chkPref46 = New System.Windows.Forms.CheckBox()
        Me.chkArea2 = New System.Windows.Forms.CheckBox()
        Me.chkPref45 = New System.Windows.Forms.CheckBox()
        Me.chkArea3 = New System.Windows.Forms.CheckBox()
        Me.chkPref44 = New System.Windows.Forms.CheckBox()
        Me.chkArea4 = New System.Windows.Forms.CheckBox()
        Me.chkPref43 = New System.Windows.Forms.CheckBox()
        Me.ChkArea5 = New System.Windows.Forms.CheckBox()
        Me.chkPref2 = New System.Windows.Forms.CheckBox()
        Me.chkPref3 = New System.Windows.Forms.CheckBox()
        Me.chkPref8 = New System.Windows.Forms.CheckBox()
        Me.chkPref9 = New System.Windows.Forms.CheckBox()
        Me.chkPref23 = New System.Windows.Forms.CheckBox()
        Me.chkPref22 = New System.Windows.Forms.CheckBox()
        Me.chkPref10 = New System.Windows.Forms.CheckBox()
        Me.chkPref21 = New System.Windows.Forms.CheckBox()
        Me.chkPref20 = New System.Windows.Forms.CheckBox()
        Me.chkPref11 = New System.Windows.Forms.CheckBox()
        Me.chkPref19 = New System.Windows.Forms.CheckBox()
        Me.chkPref12 = New System.Windows.Forms.CheckBox()
        Me.chkPref13 = New System.Windows.Forms.CheckBox()
        Me.chkPref30 = New System.Windows.Forms.CheckBox()
        Me.chkPref14 = New System.Windows.Forms.CheckBox()
        Me.chkPref29 = New System.Windows.Forms.CheckBox()
        Me.chkPref4 = New System.Windows.Forms.CheckBox()
        Me.chkPref28 = New System.Windows.Forms.CheckBox()
        Me.chkPref5 = New System.Windows.Forms.CheckBox()
        Me.chkPref27 = New System.Windows.Forms.CheckBox()
        Me.chkPref6 = New System.Windows.Forms.CheckBox()
        Me.chkPref26 = New System.Windows.Forms.CheckBox()
        Me.chkPref7 = New System.Windows.Forms.CheckBox()
        Me.chkPref15 = New System.Windows.Forms.CheckBox()
        Me.chkPref24 = New System.Windows.Forms.CheckBox()
        Me.chkPref16 = New System.Windows.Forms.CheckBox()
        Me.chkPref17 = New System.Windows.Forms.CheckBox()
        Me.chkPref18 = New System.Windows.Forms.CheckBox()
        Me.chkPref25 = New System.Windows.Forms.CheckBox()
        Me.chkPref35 = New System.Windows.Forms.CheckBox()
        Me.chkPref34 = New System.Windows.Forms.CheckBox()
        Me.chkPref33 = New System.Windows.Forms.CheckBox()
        Me.chkPref32 = New System.Windows.Forms.CheckBox()
        Me.chkPref31 = New System.Windows.Forms.CheckBox()
        Me.chkArea6 = New System.Windows.Forms.CheckBox()
        Me.chkPref36 = New System.Windows.Forms.CheckBox()
        Me.chkPref37 = New System.Windows.Forms.CheckBox()
        Me.chkPref38 = New System.Windows.Forms.CheckBox()
        Me.chkPref39 = New System.Windows.Forms.CheckBox()
        Me.ChkArea7 = New System.Windows.Forms.CheckBox()
        Me.chkPref40 = New System.Windows.Forms.CheckBox()
        Me.chkPref41 = New System.Windows.Forms.CheckBox()
        Me.chkPref42 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(547, 284)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 31)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 25)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "開始"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 25)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref47, 6, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.chkArea1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref46, 6, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.chkArea2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref45, 6, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkArea3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref44, 6, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkArea4, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref43, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkArea5, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref3, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref8, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref9, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref23, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref22, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref10, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref21, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref20, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref11, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref19, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref12, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref13, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref30, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref14, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref29, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref4, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref28, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref5, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref27, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref6, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref26, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref7, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref15, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref24, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref16, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref17, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref18, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref25, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref35, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref34, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref33, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref32, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref31, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkArea6, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref36, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref37, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref38, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref39, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkArea7, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref40, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref41, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkPref42, 6, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 8)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(693, 271)
        Me.TableLayoutPanel2.TabIndex = 56
        '
        'chkPref47
        '
        Me.chkPref47.BackColor = System.Drawing.Color.White
        Me.chkPref47.Location = New System.Drawing.Point(595, 217)
        Me.chkPref47.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref47.Name = "chkPref47"
        Me.chkPref47.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref47.Size = New System.Drawing.Size(97, 25)
        Me.chkPref47.TabIndex = 54
        Me.chkPref47.Text = "沖縄県"
        Me.chkPref47.UseVisualStyleBackColor = False
        '
        'chkArea1
        '
        Me.chkArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArea1.Location = New System.Drawing.Point(1, 1)
        Me.chkArea1.Margin = New System.Windows.Forms.Padding(1)
        Me.chkArea1.Name = "chkArea1"
        Me.chkArea1.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.chkArea1.Size = New System.Drawing.Size(97, 25)
        Me.chkArea1.TabIndex = 1
        Me.chkArea1.Text = "北海道・東北"
        Me.chkArea1.UseVisualStyleBackColor = False
        '
        'chkPref1
        '
        Me.chkPref1.BackColor = System.Drawing.Color.White
        Me.chkPref1.Location = New System.Drawing.Point(1, 28)
        Me.chkPref1.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref1.Name = "chkPref1"
        Me.chkPref1.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref1.Size = New System.Drawing.Size(97, 25)
        Me.chkPref1.TabIndex = 8
        Me.chkPref1.Text = "北海道"
        Me.chkPref1.UseVisualStyleBackColor = False
        '
        'chkPref46
        '
        Me.chkPref46.BackColor = System.Drawing.Color.White
        Me.chkPref46.Location = New System.Drawing.Point(595, 190)
        Me.chkPref46.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref46.Name = "chkPref46"
        Me.chkPref46.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref46.Size = New System.Drawing.Size(97, 25)
        Me.chkPref46.TabIndex = 53
        Me.chkPref46.Text = "鹿児島県"
        Me.chkPref46.UseVisualStyleBackColor = False
        '
        'chkArea2
        '
        Me.chkArea2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArea2.Location = New System.Drawing.Point(100, 1)
        Me.chkArea2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkArea2.Name = "chkArea2"
        Me.chkArea2.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.chkArea2.Size = New System.Drawing.Size(97, 25)
        Me.chkArea2.TabIndex = 2
        Me.chkArea2.Text = "関東エリア"
        Me.chkArea2.UseVisualStyleBackColor = False
        '
        'chkPref45
        '
        Me.chkPref45.BackColor = System.Drawing.Color.White
        Me.chkPref45.Location = New System.Drawing.Point(595, 163)
        Me.chkPref45.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref45.Name = "chkPref45"
        Me.chkPref45.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref45.Size = New System.Drawing.Size(97, 25)
        Me.chkPref45.TabIndex = 52
        Me.chkPref45.Text = "宮崎県"
        Me.chkPref45.UseVisualStyleBackColor = False
        '
        'chkArea3
        '
        Me.chkArea3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArea3.Location = New System.Drawing.Point(199, 1)
        Me.chkArea3.Margin = New System.Windows.Forms.Padding(1)
        Me.chkArea3.Name = "chkArea3"
        Me.chkArea3.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.chkArea3.Size = New System.Drawing.Size(97, 25)
        Me.chkArea3.TabIndex = 3
        Me.chkArea3.Text = "中部エリア"
        Me.chkArea3.UseVisualStyleBackColor = False
        '
        'chkPref44
        '
        Me.chkPref44.BackColor = System.Drawing.Color.White
        Me.chkPref44.Location = New System.Drawing.Point(595, 136)
        Me.chkPref44.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref44.Name = "chkPref44"
        Me.chkPref44.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref44.Size = New System.Drawing.Size(97, 25)
        Me.chkPref44.TabIndex = 51
        Me.chkPref44.Text = "大分県"
        Me.chkPref44.UseVisualStyleBackColor = False
        '
        'chkArea4
        '
        Me.chkArea4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArea4.Location = New System.Drawing.Point(298, 1)
        Me.chkArea4.Margin = New System.Windows.Forms.Padding(1)
        Me.chkArea4.Name = "chkArea4"
        Me.chkArea4.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.chkArea4.Size = New System.Drawing.Size(97, 25)
        Me.chkArea4.TabIndex = 4
        Me.chkArea4.Text = "近畿エリア"
        Me.chkArea4.UseVisualStyleBackColor = False
        '
        'chkPref43
        '
        Me.chkPref43.BackColor = System.Drawing.Color.White
        Me.chkPref43.Location = New System.Drawing.Point(595, 109)
        Me.chkPref43.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref43.Name = "chkPref43"
        Me.chkPref43.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref43.Size = New System.Drawing.Size(97, 25)
        Me.chkPref43.TabIndex = 50
        Me.chkPref43.Text = "熊本県"
        Me.chkPref43.UseVisualStyleBackColor = False
        '
        'ChkArea5
        '
        Me.ChkArea5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ChkArea5.Location = New System.Drawing.Point(397, 1)
        Me.ChkArea5.Margin = New System.Windows.Forms.Padding(1)
        Me.ChkArea5.Name = "ChkArea5"
        Me.ChkArea5.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.ChkArea5.Size = New System.Drawing.Size(97, 25)
        Me.ChkArea5.TabIndex = 5
        Me.ChkArea5.Text = "山陰・山陽"
        Me.ChkArea5.UseVisualStyleBackColor = False
        '
        'chkPref2
        '
        Me.chkPref2.BackColor = System.Drawing.Color.White
        Me.chkPref2.Location = New System.Drawing.Point(1, 55)
        Me.chkPref2.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref2.Name = "chkPref2"
        Me.chkPref2.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref2.Size = New System.Drawing.Size(97, 25)
        Me.chkPref2.TabIndex = 9
        Me.chkPref2.Text = "青森県"
        Me.chkPref2.UseVisualStyleBackColor = False
        '
        'chkPref3
        '
        Me.chkPref3.BackColor = System.Drawing.Color.White
        Me.chkPref3.Location = New System.Drawing.Point(1, 82)
        Me.chkPref3.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref3.Name = "chkPref3"
        Me.chkPref3.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref3.Size = New System.Drawing.Size(97, 25)
        Me.chkPref3.TabIndex = 10
        Me.chkPref3.Text = "岩手県"
        Me.chkPref3.UseVisualStyleBackColor = False
        '
        'chkPref8
        '
        Me.chkPref8.BackColor = System.Drawing.Color.White
        Me.chkPref8.Location = New System.Drawing.Point(100, 28)
        Me.chkPref8.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref8.Name = "chkPref8"
        Me.chkPref8.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref8.Size = New System.Drawing.Size(97, 25)
        Me.chkPref8.TabIndex = 15
        Me.chkPref8.Text = "茨城県"
        Me.chkPref8.UseVisualStyleBackColor = False
        '
        'chkPref9
        '
        Me.chkPref9.BackColor = System.Drawing.Color.White
        Me.chkPref9.Location = New System.Drawing.Point(100, 55)
        Me.chkPref9.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref9.Name = "chkPref9"
        Me.chkPref9.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref9.Size = New System.Drawing.Size(97, 25)
        Me.chkPref9.TabIndex = 16
        Me.chkPref9.Text = "栃木県"
        Me.chkPref9.UseVisualStyleBackColor = False
        '
        'chkPref23
        '
        Me.chkPref23.BackColor = System.Drawing.Color.White
        Me.chkPref23.Location = New System.Drawing.Point(199, 244)
        Me.chkPref23.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref23.Name = "chkPref23"
        Me.chkPref23.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref23.Size = New System.Drawing.Size(97, 26)
        Me.chkPref23.TabIndex = 30
        Me.chkPref23.Text = "愛知県"
        Me.chkPref23.UseVisualStyleBackColor = False
        '
        'chkPref22
        '
        Me.chkPref22.BackColor = System.Drawing.Color.White
        Me.chkPref22.Location = New System.Drawing.Point(199, 217)
        Me.chkPref22.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref22.Name = "chkPref22"
        Me.chkPref22.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref22.Size = New System.Drawing.Size(97, 25)
        Me.chkPref22.TabIndex = 29
        Me.chkPref22.Text = "静岡県"
        Me.chkPref22.UseVisualStyleBackColor = False
        '
        'chkPref10
        '
        Me.chkPref10.BackColor = System.Drawing.Color.White
        Me.chkPref10.Location = New System.Drawing.Point(100, 82)
        Me.chkPref10.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref10.Name = "chkPref10"
        Me.chkPref10.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref10.Size = New System.Drawing.Size(97, 25)
        Me.chkPref10.TabIndex = 17
        Me.chkPref10.Text = "群馬県"
        Me.chkPref10.UseVisualStyleBackColor = False
        '
        'chkPref21
        '
        Me.chkPref21.BackColor = System.Drawing.Color.White
        Me.chkPref21.Location = New System.Drawing.Point(199, 190)
        Me.chkPref21.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref21.Name = "chkPref21"
        Me.chkPref21.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref21.Size = New System.Drawing.Size(97, 25)
        Me.chkPref21.TabIndex = 28
        Me.chkPref21.Text = "岐阜県"
        Me.chkPref21.UseVisualStyleBackColor = False
        '
        'chkPref20
        '
        Me.chkPref20.BackColor = System.Drawing.Color.White
        Me.chkPref20.Location = New System.Drawing.Point(199, 163)
        Me.chkPref20.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref20.Name = "chkPref20"
        Me.chkPref20.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref20.Size = New System.Drawing.Size(97, 25)
        Me.chkPref20.TabIndex = 27
        Me.chkPref20.Text = "長野県"
        Me.chkPref20.UseVisualStyleBackColor = False
        '
        'chkPref11
        '
        Me.chkPref11.BackColor = System.Drawing.Color.White
        Me.chkPref11.Location = New System.Drawing.Point(100, 109)
        Me.chkPref11.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref11.Name = "chkPref11"
        Me.chkPref11.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref11.Size = New System.Drawing.Size(97, 25)
        Me.chkPref11.TabIndex = 18
        Me.chkPref11.Text = "埼玉県"
        Me.chkPref11.UseVisualStyleBackColor = False
        '
        'chkPref19
        '
        Me.chkPref19.BackColor = System.Drawing.Color.White
        Me.chkPref19.Location = New System.Drawing.Point(199, 136)
        Me.chkPref19.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref19.Name = "chkPref19"
        Me.chkPref19.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref19.Size = New System.Drawing.Size(97, 25)
        Me.chkPref19.TabIndex = 26
        Me.chkPref19.Text = "山梨県"
        Me.chkPref19.UseVisualStyleBackColor = False
        '
        'chkPref12
        '
        Me.chkPref12.BackColor = System.Drawing.Color.White
        Me.chkPref12.Location = New System.Drawing.Point(100, 136)
        Me.chkPref12.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref12.Name = "chkPref12"
        Me.chkPref12.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref12.Size = New System.Drawing.Size(97, 25)
        Me.chkPref12.TabIndex = 19
        Me.chkPref12.Text = "千葉県"
        Me.chkPref12.UseVisualStyleBackColor = False
        '
        'chkPref13
        '
        Me.chkPref13.BackColor = System.Drawing.Color.White
        Me.chkPref13.Location = New System.Drawing.Point(100, 163)
        Me.chkPref13.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref13.Name = "chkPref13"
        Me.chkPref13.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref13.Size = New System.Drawing.Size(97, 25)
        Me.chkPref13.TabIndex = 20
        Me.chkPref13.Text = "東京都"
        Me.chkPref13.UseVisualStyleBackColor = False
        '
        'chkPref30
        '
        Me.chkPref30.BackColor = System.Drawing.Color.White
        Me.chkPref30.Location = New System.Drawing.Point(298, 190)
        Me.chkPref30.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref30.Name = "chkPref30"
        Me.chkPref30.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref30.Size = New System.Drawing.Size(97, 25)
        Me.chkPref30.TabIndex = 37
        Me.chkPref30.Text = "和歌山県"
        Me.chkPref30.UseVisualStyleBackColor = False
        '
        'chkPref14
        '
        Me.chkPref14.BackColor = System.Drawing.Color.White
        Me.chkPref14.Location = New System.Drawing.Point(100, 190)
        Me.chkPref14.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref14.Name = "chkPref14"
        Me.chkPref14.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref14.Size = New System.Drawing.Size(97, 25)
        Me.chkPref14.TabIndex = 21
        Me.chkPref14.Text = "神奈川県"
        Me.chkPref14.UseVisualStyleBackColor = False
        '
        'chkPref29
        '
        Me.chkPref29.BackColor = System.Drawing.Color.White
        Me.chkPref29.Location = New System.Drawing.Point(298, 163)
        Me.chkPref29.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref29.Name = "chkPref29"
        Me.chkPref29.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref29.Size = New System.Drawing.Size(97, 25)
        Me.chkPref29.TabIndex = 36
        Me.chkPref29.Text = "奈良県"
        Me.chkPref29.UseVisualStyleBackColor = False
        '
        'chkPref4
        '
        Me.chkPref4.BackColor = System.Drawing.Color.White
        Me.chkPref4.Location = New System.Drawing.Point(1, 109)
        Me.chkPref4.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref4.Name = "chkPref4"
        Me.chkPref4.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref4.Size = New System.Drawing.Size(97, 25)
        Me.chkPref4.TabIndex = 11
        Me.chkPref4.Text = "宮城県"
        Me.chkPref4.UseVisualStyleBackColor = False
        '
        'chkPref28
        '
        Me.chkPref28.BackColor = System.Drawing.Color.White
        Me.chkPref28.Location = New System.Drawing.Point(298, 136)
        Me.chkPref28.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref28.Name = "chkPref28"
        Me.chkPref28.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref28.Size = New System.Drawing.Size(97, 25)
        Me.chkPref28.TabIndex = 35
        Me.chkPref28.Text = "兵庫県"
        Me.chkPref28.UseVisualStyleBackColor = False
        '
        'chkPref5
        '
        Me.chkPref5.BackColor = System.Drawing.Color.White
        Me.chkPref5.Location = New System.Drawing.Point(1, 136)
        Me.chkPref5.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref5.Name = "chkPref5"
        Me.chkPref5.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref5.Size = New System.Drawing.Size(97, 25)
        Me.chkPref5.TabIndex = 12
        Me.chkPref5.Text = "秋田県"
        Me.chkPref5.UseVisualStyleBackColor = False
        '
        'chkPref27
        '
        Me.chkPref27.BackColor = System.Drawing.Color.White
        Me.chkPref27.Location = New System.Drawing.Point(298, 109)
        Me.chkPref27.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref27.Name = "chkPref27"
        Me.chkPref27.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref27.Size = New System.Drawing.Size(97, 25)
        Me.chkPref27.TabIndex = 34
        Me.chkPref27.Text = "大阪府"
        Me.chkPref27.UseVisualStyleBackColor = False
        '
        'chkPref6
        '
        Me.chkPref6.BackColor = System.Drawing.Color.White
        Me.chkPref6.Location = New System.Drawing.Point(1, 163)
        Me.chkPref6.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref6.Name = "chkPref6"
        Me.chkPref6.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref6.Size = New System.Drawing.Size(97, 25)
        Me.chkPref6.TabIndex = 13
        Me.chkPref6.Text = "山形県"
        Me.chkPref6.UseVisualStyleBackColor = False
        '
        'chkPref26
        '
        Me.chkPref26.BackColor = System.Drawing.Color.White
        Me.chkPref26.Location = New System.Drawing.Point(298, 82)
        Me.chkPref26.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref26.Name = "chkPref26"
        Me.chkPref26.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref26.Size = New System.Drawing.Size(97, 25)
        Me.chkPref26.TabIndex = 33
        Me.chkPref26.Text = "京都府"
        Me.chkPref26.UseVisualStyleBackColor = False
        '
        'chkPref7
        '
        Me.chkPref7.BackColor = System.Drawing.Color.White
        Me.chkPref7.Location = New System.Drawing.Point(1, 190)
        Me.chkPref7.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref7.Name = "chkPref7"
        Me.chkPref7.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref7.Size = New System.Drawing.Size(97, 25)
        Me.chkPref7.TabIndex = 14
        Me.chkPref7.Text = "福島県"
        Me.chkPref7.UseVisualStyleBackColor = False
        '
        'chkPref15
        '
        Me.chkPref15.BackColor = System.Drawing.Color.White
        Me.chkPref15.Location = New System.Drawing.Point(199, 28)
        Me.chkPref15.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref15.Name = "chkPref15"
        Me.chkPref15.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref15.Size = New System.Drawing.Size(97, 25)
        Me.chkPref15.TabIndex = 22
        Me.chkPref15.Text = "新潟県"
        Me.chkPref15.UseVisualStyleBackColor = False
        '
        'chkPref24
        '
        Me.chkPref24.BackColor = System.Drawing.Color.White
        Me.chkPref24.Location = New System.Drawing.Point(298, 28)
        Me.chkPref24.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref24.Name = "chkPref24"
        Me.chkPref24.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref24.Size = New System.Drawing.Size(97, 25)
        Me.chkPref24.TabIndex = 31
        Me.chkPref24.Text = "三重県"
        Me.chkPref24.UseVisualStyleBackColor = False
        '
        'chkPref16
        '
        Me.chkPref16.BackColor = System.Drawing.Color.White
        Me.chkPref16.Location = New System.Drawing.Point(199, 55)
        Me.chkPref16.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref16.Name = "chkPref16"
        Me.chkPref16.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref16.Size = New System.Drawing.Size(97, 25)
        Me.chkPref16.TabIndex = 23
        Me.chkPref16.Text = "富山県"
        Me.chkPref16.UseVisualStyleBackColor = False
        '
        'chkPref17
        '
        Me.chkPref17.BackColor = System.Drawing.Color.White
        Me.chkPref17.Location = New System.Drawing.Point(199, 82)
        Me.chkPref17.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref17.Name = "chkPref17"
        Me.chkPref17.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref17.Size = New System.Drawing.Size(97, 25)
        Me.chkPref17.TabIndex = 24
        Me.chkPref17.Text = "石川県"
        Me.chkPref17.UseVisualStyleBackColor = False
        '
        'chkPref18
        '
        Me.chkPref18.BackColor = System.Drawing.Color.White
        Me.chkPref18.Location = New System.Drawing.Point(199, 109)
        Me.chkPref18.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref18.Name = "chkPref18"
        Me.chkPref18.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref18.Size = New System.Drawing.Size(97, 25)
        Me.chkPref18.TabIndex = 25
        Me.chkPref18.Text = "福井県"
        Me.chkPref18.UseVisualStyleBackColor = False
        '
        'chkPref25
        '
        Me.chkPref25.BackColor = System.Drawing.Color.White
        Me.chkPref25.Location = New System.Drawing.Point(298, 55)
        Me.chkPref25.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref25.Name = "chkPref25"
        Me.chkPref25.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref25.Size = New System.Drawing.Size(97, 25)
        Me.chkPref25.TabIndex = 32
        Me.chkPref25.Text = "滋賀県"
        Me.chkPref25.UseVisualStyleBackColor = False
        '
        'chkPref35
        '
        Me.chkPref35.BackColor = System.Drawing.Color.White
        Me.chkPref35.Location = New System.Drawing.Point(397, 136)
        Me.chkPref35.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref35.Name = "chkPref35"
        Me.chkPref35.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref35.Size = New System.Drawing.Size(97, 25)
        Me.chkPref35.TabIndex = 42
        Me.chkPref35.Text = "山口県"
        Me.chkPref35.UseVisualStyleBackColor = False
        '
        'chkPref34
        '
        Me.chkPref34.BackColor = System.Drawing.Color.White
        Me.chkPref34.Location = New System.Drawing.Point(397, 109)
        Me.chkPref34.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref34.Name = "chkPref34"
        Me.chkPref34.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref34.Size = New System.Drawing.Size(97, 25)
        Me.chkPref34.TabIndex = 41
        Me.chkPref34.Text = "広島県"
        Me.chkPref34.UseVisualStyleBackColor = False
        '
        'chkPref33
        '
        Me.chkPref33.BackColor = System.Drawing.Color.White
        Me.chkPref33.Location = New System.Drawing.Point(397, 82)
        Me.chkPref33.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref33.Name = "chkPref33"
        Me.chkPref33.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref33.Size = New System.Drawing.Size(97, 25)
        Me.chkPref33.TabIndex = 40
        Me.chkPref33.Text = "岡山県"
        Me.chkPref33.UseVisualStyleBackColor = False
        '
        'chkPref32
        '
        Me.chkPref32.BackColor = System.Drawing.Color.White
        Me.chkPref32.Location = New System.Drawing.Point(397, 55)
        Me.chkPref32.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref32.Name = "chkPref32"
        Me.chkPref32.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref32.Size = New System.Drawing.Size(97, 25)
        Me.chkPref32.TabIndex = 39
        Me.chkPref32.Text = "島根県"
        Me.chkPref32.UseVisualStyleBackColor = False
        '
        'chkPref31
        '
        Me.chkPref31.BackColor = System.Drawing.Color.White
        Me.chkPref31.Location = New System.Drawing.Point(397, 28)
        Me.chkPref31.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref31.Name = "chkPref31"
        Me.chkPref31.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref31.Size = New System.Drawing.Size(97, 25)
        Me.chkPref31.TabIndex = 38
        Me.chkPref31.Text = "鳥取県"
        Me.chkPref31.UseVisualStyleBackColor = False
        '
        'chkArea6
        '
        Me.chkArea6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArea6.Location = New System.Drawing.Point(496, 1)
        Me.chkArea6.Margin = New System.Windows.Forms.Padding(1)
        Me.chkArea6.Name = "chkArea6"
        Me.chkArea6.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.chkArea6.Size = New System.Drawing.Size(97, 25)
        Me.chkArea6.TabIndex = 6
        Me.chkArea6.Text = "四国エリア"
        Me.chkArea6.UseVisualStyleBackColor = False
        '
        'chkPref36
        '
        Me.chkPref36.BackColor = System.Drawing.Color.White
        Me.chkPref36.Location = New System.Drawing.Point(496, 28)
        Me.chkPref36.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref36.Name = "chkPref36"
        Me.chkPref36.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref36.Size = New System.Drawing.Size(97, 25)
        Me.chkPref36.TabIndex = 43
        Me.chkPref36.Text = "徳島県"
        Me.chkPref36.UseVisualStyleBackColor = False
        '
        'chkPref37
        '
        Me.chkPref37.BackColor = System.Drawing.Color.White
        Me.chkPref37.Location = New System.Drawing.Point(496, 55)
        Me.chkPref37.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref37.Name = "chkPref37"
        Me.chkPref37.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref37.Size = New System.Drawing.Size(97, 25)
        Me.chkPref37.TabIndex = 44
        Me.chkPref37.Text = "香川県"
        Me.chkPref37.UseVisualStyleBackColor = False
        '
        'chkPref38
        '
        Me.chkPref38.BackColor = System.Drawing.Color.White
        Me.chkPref38.Location = New System.Drawing.Point(496, 82)
        Me.chkPref38.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref38.Name = "chkPref38"
        Me.chkPref38.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref38.Size = New System.Drawing.Size(97, 25)
        Me.chkPref38.TabIndex = 45
        Me.chkPref38.Text = "愛媛県"
        Me.chkPref38.UseVisualStyleBackColor = False
        '
        'chkPref39
        '
        Me.chkPref39.BackColor = System.Drawing.Color.White
        Me.chkPref39.Location = New System.Drawing.Point(496, 109)
        Me.chkPref39.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref39.Name = "chkPref39"
        Me.chkPref39.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref39.Size = New System.Drawing.Size(97, 25)
        Me.chkPref39.TabIndex = 46
        Me.chkPref39.Text = "高知県"
        Me.chkPref39.UseVisualStyleBackColor = False
        '
        'ChkArea7
        '
        Me.ChkArea7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ChkArea7.Location = New System.Drawing.Point(595, 1)
        Me.ChkArea7.Margin = New System.Windows.Forms.Padding(1)
        Me.ChkArea7.Name = "ChkArea7"
        Me.ChkArea7.Padding = New System.Windows.Forms.Padding(5, 3, 0, 0)
        Me.ChkArea7.Size = New System.Drawing.Size(97, 25)
        Me.ChkArea7.TabIndex = 7
        Me.ChkArea7.Text = "九州エリア"
        Me.ChkArea7.UseVisualStyleBackColor = False
        '
        'chkPref40
        '
        Me.chkPref40.BackColor = System.Drawing.Color.White
        Me.chkPref40.Location = New System.Drawing.Point(595, 28)
        Me.chkPref40.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref40.Name = "chkPref40"
        Me.chkPref40.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref40.Size = New System.Drawing.Size(97, 25)
        Me.chkPref40.TabIndex = 47
        Me.chkPref40.Text = "福岡県"
        Me.chkPref40.UseVisualStyleBackColor = False
        '
        'chkPref41
        '
        Me.chkPref41.BackColor = System.Drawing.Color.White
        Me.chkPref41.Location = New System.Drawing.Point(595, 55)
        Me.chkPref41.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref41.Name = "chkPref41"
        Me.chkPref41.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref41.Size = New System.Drawing.Size(97, 25)
        Me.chkPref41.TabIndex = 48
        Me.chkPref41.Text = "佐賀県"
        Me.chkPref41.UseVisualStyleBackColor = False
        '
        'chkPref42
        '
        Me.chkPref42.BackColor = System.Drawing.Color.White
        Me.chkPref42.Location = New System.Drawing.Point(595, 82)
        Me.chkPref42.Margin = New System.Windows.Forms.Padding(1)
        Me.chkPref42.Name = "chkPref42"
        Me.chkPref42.Padding = New System.Windows.Forms.Padding(20, 3, 0, 0)
        Me.chkPref42.Size = New System.Drawing.Size(97, 25)
        Me.chkPref42.TabIndex = 49
        Me.chkPref42.Text = "長崎県"
        Me.chkPref42.UseVisualStyleBackColor = False
        '
        'DialogListAdd
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(705, 320)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogListAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RateCheckerR | 最新リスト取得"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkPref47 As System.Windows.Forms.CheckBox
    Friend WithEvents chkArea1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref46 As System.Windows.Forms.CheckBox
    Friend WithEvents chkArea2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref45 As System.Windows.Forms.CheckBox
    Friend WithEvents chkArea3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref44 As System.Windows.Forms.CheckBox
    Friend WithEvents chkArea4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref43 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkArea5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref29 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref28 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref25 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref35 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref34 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref33 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref31 As System.Windows.Forms.CheckBox
    Friend WithEvents chkArea6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref36 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref37 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref38 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref39 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkArea7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref40 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref41 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPref42 As System.Windows.Forms.CheckBox
End Class
