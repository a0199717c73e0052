Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.grdRate = New System.Windows.Forms.DataGridView()
        Me.colHotelName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPlangrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPlanName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoomGrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoomName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPsn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHotelCd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPlanCd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoomCd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDay31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnLastMonth = New System.Windows.Forms.Button()
        Me.btnToday = New System.Windows.Forms.Button()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.chkDispRoomGrp = New System.Windows.Forms.CheckBox()
        Me.chkDispPsn = New System.Windows.Forms.CheckBox()
        Me.cmbRoomGrp = New System.Windows.Forms.ComboBox()
        Me.cmbPsn = New System.Windows.Forms.ComboBox()
        Me.cmbHotelName = New System.Windows.Forms.ComboBox()
        Me.chkDispHotelName = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSetting = New System.Windows.Forms.Button()
        Me.btnHotelSetting = New System.Windows.Forms.Button()
        Me.btnGetNow = New System.Windows.Forms.Button()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.radRate = New System.Windows.Forms.RadioButton()
        Me.radPlan = New System.Windows.Forms.RadioButton()
        Me.radDate = New System.Windows.Forms.RadioButton()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.radRateRoom = New System.Windows.Forms.RadioButton()
        Me.radRatePsn = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadRoom = New System.Windows.Forms.RadioButton()
        Me.RadRoomRate = New System.Windows.Forms.RadioButton()
        Me.WebHotelAccess = New System.Windows.Forms.WebBrowser()
        Me.lblWeek1 = New System.Windows.Forms.Label()
        Me.lblWeek2 = New System.Windows.Forms.Label()
        Me.lblWeek3 = New System.Windows.Forms.Label()
        Me.btnRoomGrpSetting = New System.Windows.Forms.Button()
        Me.btnPlanGrpSetting = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadDispPlanAll = New System.Windows.Forms.RadioButton()
        Me.RadDispPlan = New System.Windows.Forms.RadioButton()
        Me.RadDispPlanGrp = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadDispRoomAll = New System.Windows.Forms.RadioButton()
        Me.RadDispRoom = New System.Windows.Forms.RadioButton()
        Me.RadDispRoomGrp = New System.Windows.Forms.RadioButton()
        Me.panelScan = New System.Windows.Forms.Panel()
        Me.CmbPlanGrp = New System.Windows.Forms.ComboBox()
        Me.chkDispPlanGrp = New System.Windows.Forms.CheckBox()
        Me.pnlProgress = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.lblPrg10 = New System.Windows.Forms.Label()
        Me.lblPB10 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.lblPrg9 = New System.Windows.Forms.Label()
        Me.lblPB9 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.lblPrg8 = New System.Windows.Forms.Label()
        Me.lblPB8 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.lblPrg7 = New System.Windows.Forms.Label()
        Me.lblPB7 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.lblPrg6 = New System.Windows.Forms.Label()
        Me.lblPB6 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lblPrg5 = New System.Windows.Forms.Label()
        Me.lblPB5 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblPrg4 = New System.Windows.Forms.Label()
        Me.lblPB4 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lblPrg3 = New System.Windows.Forms.Label()
        Me.lblPB3 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lblPrg2 = New System.Windows.Forms.Label()
        Me.lblPB2 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblPrg0 = New System.Windows.Forms.Label()
        Me.lblPB0 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.lblPrg1 = New System.Windows.Forms.Label()
        Me.lblPB1 = New System.Windows.Forms.Label()
        Me.btnScan = New System.Windows.Forms.Button()
        Me.cmbNS = New System.Windows.Forms.ComboBox()
        Me.chkNS = New System.Windows.Forms.CheckBox()
        Me.CmbMeal = New System.Windows.Forms.ComboBox()
        Me.chkDispMeal = New System.Windows.Forms.CheckBox()
        Me.lblTimeStamp = New System.Windows.Forms.Label()
        Me.cmbArea = New System.Windows.Forms.ComboBox()
        Me.cmbPref = New System.Windows.Forms.ComboBox()
        Me.chkArea = New System.Windows.Forms.CheckBox()
        Me.chkPref = New System.Windows.Forms.CheckBox()
        Me.lblUp = New System.Windows.Forms.Label()
        Me.lblDown = New System.Windows.Forms.Label()
        Me.lblChange = New System.Windows.Forms.Label()
        Me.lblFull = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.WebAccess = New System.Windows.Forms.WebBrowser()
        Me.GroupRateBox = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblRateInfo4 = New System.Windows.Forms.Label()
        Me.lblRateInfo3 = New System.Windows.Forms.Label()
        Me.lblRateInfo2 = New System.Windows.Forms.Label()
        Me.lblRateInfo1 = New System.Windows.Forms.Label()
        Me.grdRateCarve = New System.Windows.Forms.DataGridView()
        Me.colChangeDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChangeRooms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChangeRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblRateMode = New System.Windows.Forms.Label()
        Me.picRateCarve = New System.Windows.Forms.PictureBox()
        Me.lblRateDate = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.picRateTitle = New System.Windows.Forms.PictureBox()
        Me.LinkRoomName = New System.Windows.Forms.LinkLabel()
        Me.LinkPlanName = New System.Windows.Forms.LinkLabel()
        Me.LinkHotelName = New System.Windows.Forms.LinkLabel()
        Me.lblRateTitle = New System.Windows.Forms.Label()
        Me.lblRateWindowArea = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.radPsnMax = New System.Windows.Forms.RadioButton()
        Me.radHotelMax = New System.Windows.Forms.RadioButton()
        Me.radRoomMax = New System.Windows.Forms.RadioButton()
        Me.panelScanDisp = New System.Windows.Forms.Panel()
        Me.grdRateTop = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPlanGrp2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPlanName2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoomGrp2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoomName2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPsn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnMaxDisp = New System.Windows.Forms.Button()
        Me.btnMinDisp = New System.Windows.Forms.Button()
        Me.btnDispAllplan = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TimerBtn = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDownload = New System.Windows.Forms.Timer(Me.components)
        CType(Me.grdRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panelScan.SuspendLayout()
        Me.pnlProgress.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupRateBox.SuspendLayout()
        CType(Me.grdRateCarve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRateCarve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRateTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelScanDisp.SuspendLayout()
        CType(Me.grdRateTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdRate
        '
        Me.grdRate.AllowUserToAddRows = False
        Me.grdRate.AllowUserToDeleteRows = False
        Me.grdRate.AllowUserToResizeColumns = False
        Me.grdRate.AllowUserToResizeRows = False
        Me.grdRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRate.ColumnHeadersHeight = 25
        Me.grdRate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colHotelName, Me.colPlangrp, Me.colPlanName, Me.colRoomGrp, Me.colRoomName, Me.colPsn, Me.Column1, Me.colHotelCd, Me.colPlanCd, Me.colRoomCd, Me.colDay1, Me.colDay2, Me.colDay3, Me.colDay4, Me.colDay5, Me.colDay6, Me.colDay7, Me.colDay8, Me.colDay9, Me.colDay10, Me.colDay11, Me.colDay12, Me.colDay13, Me.colDay14, Me.colDay15, Me.colDay16, Me.colDay17, Me.colDay18, Me.colDay19, Me.colDay20, Me.colDay21, Me.colDay22, Me.colDay23, Me.colDay24, Me.colDay25, Me.colDay26, Me.colDay27, Me.colDay28, Me.colDay29, Me.colDay30, Me.colDay31, Me.p01, Me.p02, Me.p03, Me.p04, Me.p05, Me.p06, Me.p07, Me.p08, Me.p09, Me.p10, Me.p11, Me.p12, Me.p13, Me.p14, Me.p15, Me.p16, Me.p17, Me.p18, Me.p19, Me.p20, Me.p21, Me.p22, Me.p23, Me.p24, Me.p25, Me.p26, Me.p27, Me.p28, Me.p29, Me.p30, Me.p31})
        Me.grdRate.EnableHeadersVisualStyles = False
        Me.grdRate.Location = New System.Drawing.Point(3, 100)
        Me.grdRate.Name = "grdRate"
        Me.grdRate.ReadOnly = True
        Me.grdRate.RowHeadersVisible = False
        Me.grdRate.RowTemplate.Height = 21
        Me.grdRate.Size = New System.Drawing.Size(1009, 412)
        Me.grdRate.TabIndex = 0
        '
        'colHotelName
        '
        Me.colHotelName.Frozen = True
        Me.colHotelName.HeaderText = "施設名"
        Me.colHotelName.Name = "colHotelName"
        Me.colHotelName.ReadOnly = True
        '
        'colPlangrp
        '
        Me.colPlangrp.Frozen = True
        Me.colPlangrp.HeaderText = "プラングループ"
        Me.colPlangrp.Name = "colPlangrp"
        Me.colPlangrp.ReadOnly = True
        Me.colPlangrp.Width = 120
        '
        'colPlanName
        '
        Me.colPlanName.Frozen = True
        Me.colPlanName.HeaderText = "プラン名"
        Me.colPlanName.Name = "colPlanName"
        Me.colPlanName.ReadOnly = True
        Me.colPlanName.Width = 260
        '
        'colRoomGrp
        '
        Me.colRoomGrp.Frozen = True
        Me.colRoomGrp.HeaderText = "ルームグループ"
        Me.colRoomGrp.Name = "colRoomGrp"
        Me.colRoomGrp.ReadOnly = True
        Me.colRoomGrp.Width = 120
        '
        'colRoomName
        '
        Me.colRoomName.Frozen = True
        Me.colRoomName.HeaderText = "部屋タイプ"
        Me.colRoomName.Name = "colRoomName"
        Me.colRoomName.ReadOnly = True
        Me.colRoomName.Width = 200
        '
        'colPsn
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colPsn.DefaultCellStyle = DataGridViewCellStyle1
        Me.colPsn.DividerWidth = 1
        Me.colPsn.Frozen = True
        Me.colPsn.HeaderText = "人数"
        Me.colPsn.Name = "colPsn"
        Me.colPsn.ReadOnly = True
        Me.colPsn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPsn.Width = 40
        '
        'Column1
        '
        Me.Column1.HeaderText = "filename"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'colHotelCd
        '
        Me.colHotelCd.HeaderText = "HotelCd"
        Me.colHotelCd.Name = "colHotelCd"
        Me.colHotelCd.ReadOnly = True
        Me.colHotelCd.Visible = False
        '
        'colPlanCd
        '
        Me.colPlanCd.HeaderText = "PlanCd"
        Me.colPlanCd.Name = "colPlanCd"
        Me.colPlanCd.ReadOnly = True
        Me.colPlanCd.Visible = False
        '
        'colRoomCd
        '
        Me.colRoomCd.HeaderText = "RoomCd"
        Me.colRoomCd.Name = "colRoomCd"
        Me.colRoomCd.ReadOnly = True
        Me.colRoomCd.Visible = False
        '
        'colDay1
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay1.DefaultCellStyle = DataGridViewCellStyle2
        Me.colDay1.HeaderText = ""
        Me.colDay1.Name = "colDay1"
        Me.colDay1.ReadOnly = True
        Me.colDay1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay1.Width = 67
        '
        'colDay2
        '
        DataGridViewCellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay2.DefaultCellStyle = DataGridViewCellStyle18
        Me.colDay2.HeaderText = ""
        Me.colDay2.Name = "colDay2"
        Me.colDay2.ReadOnly = True
        Me.colDay2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay2.Width = 67
        '
        'colDay3
        '
        DataGridViewCellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay3.DefaultCellStyle = DataGridViewCellStyle19
        Me.colDay3.HeaderText = ""
        Me.colDay3.Name = "colDay3"
        Me.colDay3.ReadOnly = True
        Me.colDay3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay3.Width = 67
        '
        'colDay4
        '
        DataGridViewCellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay4.DefaultCellStyle = DataGridViewCellStyle20
        Me.colDay4.HeaderText = ""
        Me.colDay4.Name = "colDay4"
        Me.colDay4.ReadOnly = True
        Me.colDay4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay4.Width = 67
        '
        'colDay5
        '
        DataGridViewCellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay5.DefaultCellStyle = DataGridViewCellStyle21
        Me.colDay5.HeaderText = ""
        Me.colDay5.Name = "colDay5"
        Me.colDay5.ReadOnly = True
        Me.colDay5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay5.Width = 67
        '
        'colDay6
        '
        DataGridViewCellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay6.DefaultCellStyle = DataGridViewCellStyle22
        Me.colDay6.HeaderText = ""
        Me.colDay6.Name = "colDay6"
        Me.colDay6.ReadOnly = True
        Me.colDay6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay6.Width = 67
        '
        'colDay7
        '
        DataGridViewCellStyle23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay7.DefaultCellStyle = DataGridViewCellStyle23
        Me.colDay7.HeaderText = ""
        Me.colDay7.Name = "colDay7"
        Me.colDay7.ReadOnly = True
        Me.colDay7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay7.Width = 67
        '
        'colDay8
        '
        DataGridViewCellStyle24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay8.DefaultCellStyle = DataGridViewCellStyle24
        Me.colDay8.HeaderText = ""
        Me.colDay8.Name = "colDay8"
        Me.colDay8.ReadOnly = True
        Me.colDay8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay8.Width = 67
        '
        'colDay9
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay9.DefaultCellStyle = DataGridViewCellStyle3
        Me.colDay9.HeaderText = ""
        Me.colDay9.Name = "colDay9"
        Me.colDay9.ReadOnly = True
        Me.colDay9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay9.Width = 67
        '
        'colDay10
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay10.DefaultCellStyle = DataGridViewCellStyle4
        Me.colDay10.HeaderText = ""
        Me.colDay10.Name = "colDay10"
        Me.colDay10.ReadOnly = True
        Me.colDay10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay10.Width = 67
        '
        'colDay11
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay11.DefaultCellStyle = DataGridViewCellStyle5
        Me.colDay11.HeaderText = ""
        Me.colDay11.Name = "colDay11"
        Me.colDay11.ReadOnly = True
        Me.colDay11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay11.Width = 67
        '
        'colDay12
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay12.DefaultCellStyle = DataGridViewCellStyle6
        Me.colDay12.HeaderText = ""
        Me.colDay12.Name = "colDay12"
        Me.colDay12.ReadOnly = True
        Me.colDay12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay12.Width = 67
        '
        'colDay13
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay13.DefaultCellStyle = DataGridViewCellStyle7
        Me.colDay13.HeaderText = ""
        Me.colDay13.Name = "colDay13"
        Me.colDay13.ReadOnly = True
        Me.colDay13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay13.Width = 67
        '
        'colDay14
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay14.DefaultCellStyle = DataGridViewCellStyle8
        Me.colDay14.HeaderText = ""
        Me.colDay14.Name = "colDay14"
        Me.colDay14.ReadOnly = True
        Me.colDay14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay14.Width = 67
        '
        'colDay15
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay15.DefaultCellStyle = DataGridViewCellStyle9
        Me.colDay15.HeaderText = ""
        Me.colDay15.Name = "colDay15"
        Me.colDay15.ReadOnly = True
        Me.colDay15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay15.Width = 67
        '
        'colDay16
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay16.DefaultCellStyle = DataGridViewCellStyle10
        Me.colDay16.HeaderText = ""
        Me.colDay16.Name = "colDay16"
        Me.colDay16.ReadOnly = True
        Me.colDay16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay16.Width = 67
        '
        'colDay17
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay17.DefaultCellStyle = DataGridViewCellStyle11
        Me.colDay17.HeaderText = ""
        Me.colDay17.Name = "colDay17"
        Me.colDay17.ReadOnly = True
        Me.colDay17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay17.Width = 67
        '
        'colDay18
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay18.DefaultCellStyle = DataGridViewCellStyle12
        Me.colDay18.HeaderText = ""
        Me.colDay18.Name = "colDay18"
        Me.colDay18.ReadOnly = True
        Me.colDay18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay18.Width = 67
        '
        'colDay19
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay19.DefaultCellStyle = DataGridViewCellStyle13
        Me.colDay19.HeaderText = ""
        Me.colDay19.Name = "colDay19"
        Me.colDay19.ReadOnly = True
        Me.colDay19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay19.Width = 67
        '
        'colDay20
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay20.DefaultCellStyle = DataGridViewCellStyle14
        Me.colDay20.HeaderText = ""
        Me.colDay20.Name = "colDay20"
        Me.colDay20.ReadOnly = True
        Me.colDay20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay20.Width = 67
        '
        'colDay21
        '
        DataGridViewCellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay21.DefaultCellStyle = DataGridViewCellStyle15
        Me.colDay21.HeaderText = ""
        Me.colDay21.Name = "colDay21"
        Me.colDay21.ReadOnly = True
        Me.colDay21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay21.Width = 67
        '
        'colDay22
        '
        DataGridViewCellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay22.DefaultCellStyle = DataGridViewCellStyle16
        Me.colDay22.HeaderText = ""
        Me.colDay22.Name = "colDay22"
        Me.colDay22.ReadOnly = True
        Me.colDay22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay22.Width = 67
        '
        'colDay23
        '
        DataGridViewCellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay23.DefaultCellStyle = DataGridViewCellStyle17
        Me.colDay23.HeaderText = ""
        Me.colDay23.Name = "colDay23"
        Me.colDay23.ReadOnly = True
        Me.colDay23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay23.Width = 67
        '
        'colDay24
        '
        DataGridViewCellStyle59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay24.DefaultCellStyle = DataGridViewCellStyle59
        Me.colDay24.HeaderText = ""
        Me.colDay24.Name = "colDay24"
        Me.colDay24.ReadOnly = True
        Me.colDay24.Width = 67
        '
        'colDay25
        '
        DataGridViewCellStyle60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay25.DefaultCellStyle = DataGridViewCellStyle60
        Me.colDay25.HeaderText = ""
        Me.colDay25.Name = "colDay25"
        Me.colDay25.ReadOnly = True
        Me.colDay25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay25.Width = 67
        '
        'colDay26
        '
        DataGridViewCellStyle61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.colDay26.DefaultCellStyle = DataGridViewCellStyle61
        Me.colDay26.HeaderText = ""
        Me.colDay26.Name = "colDay26"
        Me.colDay26.ReadOnly = True
        Me.colDay26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay26.Width = 67
        '
        'colDay27
        '
        DataGridViewCellStyle62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay27.DefaultCellStyle = DataGridViewCellStyle62
        Me.colDay27.HeaderText = ""
        Me.colDay27.Name = "colDay27"
        Me.colDay27.ReadOnly = True
        Me.colDay27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay27.Width = 67
        '
        'colDay28
        '
        DataGridViewCellStyle63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay28.DefaultCellStyle = DataGridViewCellStyle63
        Me.colDay28.HeaderText = ""
        Me.colDay28.Name = "colDay28"
        Me.colDay28.ReadOnly = True
        Me.colDay28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay28.Width = 67
        '
        'colDay29
        '
        DataGridViewCellStyle64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay29.DefaultCellStyle = DataGridViewCellStyle64
        Me.colDay29.HeaderText = ""
        Me.colDay29.Name = "colDay29"
        Me.colDay29.ReadOnly = True
        Me.colDay29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay29.Width = 67
        '
        'colDay30
        '
        DataGridViewCellStyle65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay30.DefaultCellStyle = DataGridViewCellStyle65
        Me.colDay30.HeaderText = ""
        Me.colDay30.Name = "colDay30"
        Me.colDay30.ReadOnly = True
        Me.colDay30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay30.Width = 67
        '
        'colDay31
        '
        DataGridViewCellStyle66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.colDay31.DefaultCellStyle = DataGridViewCellStyle66
        Me.colDay31.HeaderText = ""
        Me.colDay31.Name = "colDay31"
        Me.colDay31.ReadOnly = True
        Me.colDay31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDay31.Width = 67
        '
        'p01
        '
        Me.p01.HeaderText = "p01"
        Me.p01.Name = "p01"
        Me.p01.ReadOnly = True
        Me.p01.Visible = False
        '
        'p02
        '
        Me.p02.HeaderText = "p02"
        Me.p02.Name = "p02"
        Me.p02.ReadOnly = True
        Me.p02.Visible = False
        '
        'p03
        '
        Me.p03.HeaderText = "p03"
        Me.p03.Name = "p03"
        Me.p03.ReadOnly = True
        Me.p03.Visible = False
        '
        'p04
        '
        Me.p04.HeaderText = "p04"
        Me.p04.Name = "p04"
        Me.p04.ReadOnly = True
        Me.p04.Visible = False
        '
        'p05
        '
        Me.p05.HeaderText = "p05"
        Me.p05.Name = "p05"
        Me.p05.ReadOnly = True
        Me.p05.Visible = False
        '
        'p06
        '
        Me.p06.HeaderText = "p06"
        Me.p06.Name = "p06"
        Me.p06.ReadOnly = True
        Me.p06.Visible = False
        '
        'p07
        '
        Me.p07.HeaderText = "p07"
        Me.p07.Name = "p07"
        Me.p07.ReadOnly = True
        Me.p07.Visible = False
        '
        'p08
        '
        Me.p08.HeaderText = "p08"
        Me.p08.Name = "p08"
        Me.p08.ReadOnly = True
        Me.p08.Visible = False
        '
        'p09
        '
        Me.p09.HeaderText = "p09"
        Me.p09.Name = "p09"
        Me.p09.ReadOnly = True
        Me.p09.Visible = False
        '
        'p10
        '
        Me.p10.HeaderText = "p10"
        Me.p10.Name = "p10"
        Me.p10.ReadOnly = True
        Me.p10.Visible = False
        '
        'p11
        '
        Me.p11.HeaderText = "p11"
        Me.p11.Name = "p11"
        Me.p11.ReadOnly = True
        Me.p11.Visible = False
        '
        'p12
        '
        Me.p12.HeaderText = "p12"
        Me.p12.Name = "p12"
        Me.p12.ReadOnly = True
        Me.p12.Visible = False
        '
        'p13
        '
        Me.p13.HeaderText = "p13"
        Me.p13.Name = "p13"
        Me.p13.ReadOnly = True
        Me.p13.Visible = False
        '
        'p14
        '
        Me.p14.HeaderText = "p14"
        Me.p14.Name = "p14"
        Me.p14.ReadOnly = True
        Me.p14.Visible = False
        '
        'p15
        '
        Me.p15.HeaderText = "p15"
        Me.p15.Name = "p15"
        Me.p15.ReadOnly = True
        Me.p15.Visible = False
        '
        'p16
        '
        Me.p16.HeaderText = "p16"
        Me.p16.Name = "p16"
        Me.p16.ReadOnly = True
        Me.p16.Visible = False
        '
        'p17
        '
        Me.p17.HeaderText = "p17"
        Me.p17.Name = "p17"
        Me.p17.ReadOnly = True
        Me.p17.Visible = False
        '
        'p18
        '
        Me.p18.HeaderText = "p18"
        Me.p18.Name = "p18"
        Me.p18.ReadOnly = True
        Me.p18.Visible = False
        '
        'p19
        '
        Me.p19.HeaderText = "p20"
        Me.p19.Name = "p19"
        Me.p19.ReadOnly = True
        Me.p19.Visible = False
        '
        'p20
        '
        Me.p20.HeaderText = "p20"
        Me.p20.Name = "p20"
        Me.p20.ReadOnly = True
        Me.p20.Visible = False
        '
        'p21
        '
        Me.p21.HeaderText = "p21"
        Me.p21.Name = "p21"
        Me.p21.ReadOnly = True
        Me.p21.Visible = False
        '
        'p22
        '
        Me.p22.HeaderText = "p22"
        Me.p22.Name = "p22"
        Me.p22.ReadOnly = True
        Me.p22.Visible = False
        '
        'p23
        '
        Me.p23.HeaderText = "p23"
        Me.p23.Name = "p23"
        Me.p23.ReadOnly = True
        Me.p23.Visible = False
        '
        'p24
        '
        Me.p24.HeaderText = "p24"
        Me.p24.Name = "p24"
        Me.p24.ReadOnly = True
        Me.p24.Visible = False
        '
        'p25
        '
        Me.p25.HeaderText = "p25"
        Me.p25.Name = "p25"
        Me.p25.ReadOnly = True
        Me.p25.Visible = False
        '
        'p26
        '
        Me.p26.HeaderText = "p26"
        Me.p26.Name = "p26"
        Me.p26.ReadOnly = True
        Me.p26.Visible = False
        '
        'p27
        '
        Me.p27.HeaderText = "p27"
        Me.p27.Name = "p27"
        Me.p27.ReadOnly = True
        Me.p27.Visible = False
        '
        'p28
        '
        Me.p28.HeaderText = "p28"
        Me.p28.Name = "p28"
        Me.p28.ReadOnly = True
        Me.p28.Visible = False
        '
        'p29
        '
        Me.p29.HeaderText = "p29"
        Me.p29.Name = "p29"
        Me.p29.ReadOnly = True
        Me.p29.Visible = False
        '
        'p30
        '
        Me.p30.HeaderText = "p30"
        Me.p30.Name = "p30"
        Me.p30.ReadOnly = True
        Me.p30.Visible = False
        '
        'p31
        '
        Me.p31.HeaderText = "p31"
        Me.p31.Name = "p31"
        Me.p31.ReadOnly = True
        Me.p31.Visible = False
        '
        'btnLastMonth
        '
        Me.btnLastMonth.BackColor = System.Drawing.SystemColors.Control
        Me.btnLastMonth.Location = New System.Drawing.Point(6, 3)
        Me.btnLastMonth.Name = "btnLastMonth"
        Me.btnLastMonth.Size = New System.Drawing.Size(17, 20)
        Me.btnLastMonth.TabIndex = 1
        Me.btnLastMonth.TabStop = False
        Me.btnLastMonth.Text = "<"
        Me.btnLastMonth.UseVisualStyleBackColor = False
        '
        'btnToday
        '
        Me.btnToday.BackColor = System.Drawing.SystemColors.Control
        Me.btnToday.Location = New System.Drawing.Point(483, 150)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(48, 26)
        Me.btnToday.TabIndex = 3
        Me.btnToday.TabStop = False
        Me.btnToday.Text = "今月"
        Me.btnToday.UseVisualStyleBackColor = False
        Me.btnToday.Visible = False
        '
        'btnNextMonth
        '
        Me.btnNextMonth.BackColor = System.Drawing.SystemColors.Control
        Me.btnNextMonth.Location = New System.Drawing.Point(110, 3)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(17, 20)
        Me.btnNextMonth.TabIndex = 4
        Me.btnNextMonth.TabStop = False
        Me.btnNextMonth.Text = ">"
        Me.btnNextMonth.UseVisualStyleBackColor = False
        '
        'chkDispRoomGrp
        '
        Me.chkDispRoomGrp.AutoSize = True
        Me.chkDispRoomGrp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkDispRoomGrp.Location = New System.Drawing.Point(255, 52)
        Me.chkDispRoomGrp.Name = "chkDispRoomGrp"
        Me.chkDispRoomGrp.Size = New System.Drawing.Size(86, 16)
        Me.chkDispRoomGrp.TabIndex = 6
        Me.chkDispRoomGrp.TabStop = False
        Me.chkDispRoomGrp.Text = "部屋グループ"
        Me.chkDispRoomGrp.UseVisualStyleBackColor = False
        '
        'chkDispPsn
        '
        Me.chkDispPsn.AutoSize = True
        Me.chkDispPsn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkDispPsn.Location = New System.Drawing.Point(131, 31)
        Me.chkDispPsn.Name = "chkDispPsn"
        Me.chkDispPsn.Size = New System.Drawing.Size(48, 16)
        Me.chkDispPsn.TabIndex = 7
        Me.chkDispPsn.TabStop = False
        Me.chkDispPsn.Text = "人数"
        Me.chkDispPsn.UseVisualStyleBackColor = False
        '
        'cmbRoomGrp
        '
        Me.cmbRoomGrp.Enabled = False
        Me.cmbRoomGrp.FormattingEnabled = True
        Me.cmbRoomGrp.Location = New System.Drawing.Point(344, 49)
        Me.cmbRoomGrp.Name = "cmbRoomGrp"
        Me.cmbRoomGrp.Size = New System.Drawing.Size(228, 20)
        Me.cmbRoomGrp.TabIndex = 8
        Me.cmbRoomGrp.TabStop = False
        '
        'cmbPsn
        '
        Me.cmbPsn.Enabled = False
        Me.cmbPsn.FormattingEnabled = True
        Me.cmbPsn.Location = New System.Drawing.Point(184, 28)
        Me.cmbPsn.Name = "cmbPsn"
        Me.cmbPsn.Size = New System.Drawing.Size(58, 20)
        Me.cmbPsn.TabIndex = 9
        Me.cmbPsn.TabStop = False
        '
        'cmbHotelName
        '
        Me.cmbHotelName.Enabled = False
        Me.cmbHotelName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbHotelName.FormattingEnabled = True
        Me.cmbHotelName.Location = New System.Drawing.Point(566, 3)
        Me.cmbHotelName.Name = "cmbHotelName"
        Me.cmbHotelName.Size = New System.Drawing.Size(246, 20)
        Me.cmbHotelName.TabIndex = 13
        Me.cmbHotelName.TabStop = False
        '
        'chkDispHotelName
        '
        Me.chkDispHotelName.AutoSize = True
        Me.chkDispHotelName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkDispHotelName.Location = New System.Drawing.Point(504, 5)
        Me.chkDispHotelName.Name = "chkDispHotelName"
        Me.chkDispHotelName.Size = New System.Drawing.Size(60, 16)
        Me.chkDispHotelName.TabIndex = 12
        Me.chkDispHotelName.TabStop = False
        Me.chkDispHotelName.Text = "施設名"
        Me.chkDispHotelName.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(977, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(213, 42)
        Me.Label6.TabIndex = 20
        Me.Label6.Visible = False
        '
        'btnSetting
        '
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.BackColor = System.Drawing.SystemColors.Control
        Me.btnSetting.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSetting.Location = New System.Drawing.Point(952, 549)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(61, 30)
        Me.btnSetting.TabIndex = 21
        Me.btnSetting.TabStop = False
        Me.btnSetting.Text = "基本設定"
        Me.btnSetting.UseVisualStyleBackColor = False
        '
        'btnHotelSetting
        '
        Me.btnHotelSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHotelSetting.BackColor = System.Drawing.SystemColors.Control
        Me.btnHotelSetting.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnHotelSetting.Location = New System.Drawing.Point(892, 549)
        Me.btnHotelSetting.Name = "btnHotelSetting"
        Me.btnHotelSetting.Size = New System.Drawing.Size(61, 30)
        Me.btnHotelSetting.TabIndex = 22
        Me.btnHotelSetting.TabStop = False
        Me.btnHotelSetting.Text = "施設設定"
        Me.btnHotelSetting.UseVisualStyleBackColor = False
        '
        'btnGetNow
        '
        Me.btnGetNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGetNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGetNow.Location = New System.Drawing.Point(672, 516)
        Me.btnGetNow.Name = "btnGetNow"
        Me.btnGetNow.Size = New System.Drawing.Size(65, 63)
        Me.btnGetNow.TabIndex = 23
        Me.btnGetNow.TabStop = False
        Me.btnGetNow.Text = "最新料金 取得開始"
        Me.btnGetNow.UseVisualStyleBackColor = False
        '
        'lblMonth
        '
        Me.lblMonth.BackColor = System.Drawing.Color.White
        Me.lblMonth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMonth.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(21, 3)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(88, 20)
        Me.lblMonth.TabIndex = 25
        Me.lblMonth.Text = "2014/08"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radRate
        '
        Me.radRate.AutoSize = True
        Me.radRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radRate.Location = New System.Drawing.Point(3, 22)
        Me.radRate.Name = "radRate"
        Me.radRate.Size = New System.Drawing.Size(71, 16)
        Me.radRate.TabIndex = 26
        Me.radRate.Text = "料金表示"
        Me.radRate.UseVisualStyleBackColor = False
        '
        'radPlan
        '
        Me.radPlan.AutoSize = True
        Me.radPlan.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radPlan.Location = New System.Drawing.Point(990, 688)
        Me.radPlan.Name = "radPlan"
        Me.radPlan.Size = New System.Drawing.Size(133, 16)
        Me.radPlan.TabIndex = 27
        Me.radPlan.Text = "差額表示（プラン比較）"
        Me.radPlan.UseVisualStyleBackColor = False
        Me.radPlan.Visible = False
        '
        'radDate
        '
        Me.radDate.AutoSize = True
        Me.radDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radDate.Location = New System.Drawing.Point(990, 710)
        Me.radDate.Name = "radDate"
        Me.radDate.Size = New System.Drawing.Size(131, 16)
        Me.radDate.TabIndex = 28
        Me.radDate.Text = "差額表示（日付比較）"
        Me.radDate.UseVisualStyleBackColor = False
        Me.radDate.Visible = False
        '
        'TimerStart
        '
        Me.TimerStart.Interval = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.radRateRoom)
        Me.Panel1.Controls.Add(Me.radRatePsn)
        Me.Panel1.Location = New System.Drawing.Point(254, 517)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(93, 61)
        Me.Panel1.TabIndex = 29
        '
        'radRateRoom
        '
        Me.radRateRoom.AutoSize = True
        Me.radRateRoom.Checked = True
        Me.radRateRoom.Location = New System.Drawing.Point(3, 22)
        Me.radRateRoom.Name = "radRateRoom"
        Me.radRateRoom.Size = New System.Drawing.Size(91, 16)
        Me.radRateRoom.TabIndex = 1
        Me.radRateRoom.TabStop = True
        Me.radRateRoom.Text = "一室当り料金"
        Me.radRateRoom.UseVisualStyleBackColor = True
        '
        'radRatePsn
        '
        Me.radRatePsn.AutoSize = True
        Me.radRatePsn.Location = New System.Drawing.Point(3, 3)
        Me.radRatePsn.Name = "radRatePsn"
        Me.radRatePsn.Size = New System.Drawing.Size(91, 16)
        Me.radRatePsn.TabIndex = 0
        Me.radRatePsn.Text = "一人当り料金"
        Me.radRatePsn.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.RadRoom)
        Me.Panel2.Controls.Add(Me.RadRoomRate)
        Me.Panel2.Controls.Add(Me.radRate)
        Me.Panel2.Location = New System.Drawing.Point(348, 517)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(78, 61)
        Me.Panel2.TabIndex = 30
        '
        'RadRoom
        '
        Me.RadRoom.AutoSize = True
        Me.RadRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RadRoom.Location = New System.Drawing.Point(3, 4)
        Me.RadRoom.Name = "RadRoom"
        Me.RadRoom.Size = New System.Drawing.Size(71, 16)
        Me.RadRoom.TabIndex = 30
        Me.RadRoom.Text = "残室表示"
        Me.RadRoom.UseVisualStyleBackColor = False
        '
        'RadRoomRate
        '
        Me.RadRoomRate.AutoSize = True
        Me.RadRoomRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RadRoomRate.Checked = True
        Me.RadRoomRate.Location = New System.Drawing.Point(3, 41)
        Me.RadRoomRate.Name = "RadRoomRate"
        Me.RadRoomRate.Size = New System.Drawing.Size(71, 16)
        Me.RadRoomRate.TabIndex = 29
        Me.RadRoomRate.TabStop = True
        Me.RadRoomRate.Text = "両方表示"
        Me.RadRoomRate.UseVisualStyleBackColor = False
        '
        'WebHotelAccess
        '
        Me.WebHotelAccess.Location = New System.Drawing.Point(205, 40)
        Me.WebHotelAccess.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebHotelAccess.Name = "WebHotelAccess"
        Me.WebHotelAccess.Size = New System.Drawing.Size(114, 49)
        Me.WebHotelAccess.TabIndex = 31
        '
        'lblWeek1
        '
        Me.lblWeek1.Location = New System.Drawing.Point(442, 436)
        Me.lblWeek1.Name = "lblWeek1"
        Me.lblWeek1.Size = New System.Drawing.Size(32, 15)
        Me.lblWeek1.TabIndex = 32
        Me.lblWeek1.Text = "平日"
        Me.lblWeek1.Visible = False
        '
        'lblWeek2
        '
        Me.lblWeek2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblWeek2.Location = New System.Drawing.Point(442, 453)
        Me.lblWeek2.Name = "lblWeek2"
        Me.lblWeek2.Size = New System.Drawing.Size(32, 15)
        Me.lblWeek2.TabIndex = 33
        Me.lblWeek2.Text = "土曜"
        Me.lblWeek2.Visible = False
        '
        'lblWeek3
        '
        Me.lblWeek3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWeek3.Location = New System.Drawing.Point(442, 470)
        Me.lblWeek3.Name = "lblWeek3"
        Me.lblWeek3.Size = New System.Drawing.Size(32, 15)
        Me.lblWeek3.TabIndex = 34
        Me.lblWeek3.Text = "日曜"
        Me.lblWeek3.Visible = False
        '
        'btnRoomGrpSetting
        '
        Me.btnRoomGrpSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomGrpSetting.BackColor = System.Drawing.SystemColors.Control
        Me.btnRoomGrpSetting.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRoomGrpSetting.Location = New System.Drawing.Point(812, 549)
        Me.btnRoomGrpSetting.Name = "btnRoomGrpSetting"
        Me.btnRoomGrpSetting.Size = New System.Drawing.Size(81, 30)
        Me.btnRoomGrpSetting.TabIndex = 35
        Me.btnRoomGrpSetting.TabStop = False
        Me.btnRoomGrpSetting.Text = "ルーム振分け"
        Me.btnRoomGrpSetting.UseVisualStyleBackColor = False
        '
        'btnPlanGrpSetting
        '
        Me.btnPlanGrpSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlanGrpSetting.BackColor = System.Drawing.SystemColors.Control
        Me.btnPlanGrpSetting.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPlanGrpSetting.Location = New System.Drawing.Point(736, 549)
        Me.btnPlanGrpSetting.Name = "btnPlanGrpSetting"
        Me.btnPlanGrpSetting.Size = New System.Drawing.Size(77, 30)
        Me.btnPlanGrpSetting.TabIndex = 36
        Me.btnPlanGrpSetting.TabStop = False
        Me.btnPlanGrpSetting.Text = "プラン振分け"
        Me.btnPlanGrpSetting.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RadDispPlanAll)
        Me.Panel3.Controls.Add(Me.RadDispPlan)
        Me.Panel3.Controls.Add(Me.RadDispPlanGrp)
        Me.Panel3.Location = New System.Drawing.Point(2, 517)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(123, 61)
        Me.Panel3.TabIndex = 37
        '
        'RadDispPlanAll
        '
        Me.RadDispPlanAll.AutoSize = True
        Me.RadDispPlanAll.Location = New System.Drawing.Point(3, 41)
        Me.RadDispPlanAll.Name = "RadDispPlanAll"
        Me.RadDispPlanAll.Size = New System.Drawing.Size(71, 16)
        Me.RadDispPlanAll.TabIndex = 2
        Me.RadDispPlanAll.Text = "両方表示"
        Me.RadDispPlanAll.UseVisualStyleBackColor = True
        '
        'RadDispPlan
        '
        Me.RadDispPlan.AutoSize = True
        Me.RadDispPlan.Checked = True
        Me.RadDispPlan.Location = New System.Drawing.Point(3, 22)
        Me.RadDispPlan.Name = "RadDispPlan"
        Me.RadDispPlan.Size = New System.Drawing.Size(94, 16)
        Me.RadDispPlan.TabIndex = 1
        Me.RadDispPlan.TabStop = True
        Me.RadDispPlan.Text = "プラン名を表示"
        Me.RadDispPlan.UseVisualStyleBackColor = True
        '
        'RadDispPlanGrp
        '
        Me.RadDispPlanGrp.AutoSize = True
        Me.RadDispPlanGrp.Location = New System.Drawing.Point(3, 3)
        Me.RadDispPlanGrp.Name = "RadDispPlanGrp"
        Me.RadDispPlanGrp.Size = New System.Drawing.Size(120, 16)
        Me.RadDispPlanGrp.TabIndex = 0
        Me.RadDispPlanGrp.Text = "プラングループを表示"
        Me.RadDispPlanGrp.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.RadDispRoomAll)
        Me.Panel4.Controls.Add(Me.RadDispRoom)
        Me.Panel4.Controls.Add(Me.RadDispRoomGrp)
        Me.Panel4.Location = New System.Drawing.Point(126, 517)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(127, 61)
        Me.Panel4.TabIndex = 38
        '
        'RadDispRoomAll
        '
        Me.RadDispRoomAll.AutoSize = True
        Me.RadDispRoomAll.Location = New System.Drawing.Point(3, 41)
        Me.RadDispRoomAll.Name = "RadDispRoomAll"
        Me.RadDispRoomAll.Size = New System.Drawing.Size(71, 16)
        Me.RadDispRoomAll.TabIndex = 2
        Me.RadDispRoomAll.Text = "両方表示"
        Me.RadDispRoomAll.UseVisualStyleBackColor = True
        '
        'RadDispRoom
        '
        Me.RadDispRoom.AutoSize = True
        Me.RadDispRoom.Checked = True
        Me.RadDispRoom.Location = New System.Drawing.Point(3, 22)
        Me.RadDispRoom.Name = "RadDispRoom"
        Me.RadDispRoom.Size = New System.Drawing.Size(110, 16)
        Me.RadDispRoom.TabIndex = 1
        Me.RadDispRoom.TabStop = True
        Me.RadDispRoom.Text = "ルーム名称を表示"
        Me.RadDispRoom.UseVisualStyleBackColor = True
        '
        'RadDispRoomGrp
        '
        Me.RadDispRoomGrp.AutoSize = True
        Me.RadDispRoomGrp.Location = New System.Drawing.Point(3, 3)
        Me.RadDispRoomGrp.Name = "RadDispRoomGrp"
        Me.RadDispRoomGrp.Size = New System.Drawing.Size(124, 16)
        Me.RadDispRoomGrp.TabIndex = 0
        Me.RadDispRoomGrp.Text = "ルームグループを表示"
        Me.RadDispRoomGrp.UseVisualStyleBackColor = True
        '
        'panelScan
        '
        Me.panelScan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelScan.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.panelScan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelScan.Controls.Add(Me.cmbRoomGrp)
        Me.panelScan.Controls.Add(Me.CmbPlanGrp)
        Me.panelScan.Controls.Add(Me.chkDispRoomGrp)
        Me.panelScan.Controls.Add(Me.chkDispPlanGrp)
        Me.panelScan.Controls.Add(Me.pnlProgress)
        Me.panelScan.Controls.Add(Me.btnScan)
        Me.panelScan.Controls.Add(Me.cmbNS)
        Me.panelScan.Controls.Add(Me.chkNS)
        Me.panelScan.Controls.Add(Me.cmbPsn)
        Me.panelScan.Controls.Add(Me.CmbMeal)
        Me.panelScan.Controls.Add(Me.chkDispMeal)
        Me.panelScan.Controls.Add(Me.chkDispPsn)
        Me.panelScan.Controls.Add(Me.lblTimeStamp)
        Me.panelScan.Location = New System.Drawing.Point(195, 5)
        Me.panelScan.Name = "panelScan"
        Me.panelScan.Size = New System.Drawing.Size(817, 93)
        Me.panelScan.TabIndex = 39
        '
        'CmbPlanGrp
        '
        Me.CmbPlanGrp.Enabled = False
        Me.CmbPlanGrp.FormattingEnabled = True
        Me.CmbPlanGrp.Location = New System.Drawing.Point(344, 28)
        Me.CmbPlanGrp.Name = "CmbPlanGrp"
        Me.CmbPlanGrp.Size = New System.Drawing.Size(228, 20)
        Me.CmbPlanGrp.TabIndex = 16
        Me.CmbPlanGrp.TabStop = False
        '
        'chkDispPlanGrp
        '
        Me.chkDispPlanGrp.AutoSize = True
        Me.chkDispPlanGrp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkDispPlanGrp.Location = New System.Drawing.Point(255, 31)
        Me.chkDispPlanGrp.Name = "chkDispPlanGrp"
        Me.chkDispPlanGrp.Size = New System.Drawing.Size(88, 16)
        Me.chkDispPlanGrp.TabIndex = 15
        Me.chkDispPlanGrp.TabStop = False
        Me.chkDispPlanGrp.Text = "プラングループ"
        Me.chkDispPlanGrp.UseVisualStyleBackColor = False
        '
        'pnlProgress
        '
        Me.pnlProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProgress.Controls.Add(Me.Panel20)
        Me.pnlProgress.Controls.Add(Me.Panel16)
        Me.pnlProgress.Controls.Add(Me.Panel17)
        Me.pnlProgress.Controls.Add(Me.Panel18)
        Me.pnlProgress.Controls.Add(Me.Panel19)
        Me.pnlProgress.Controls.Add(Me.Panel14)
        Me.pnlProgress.Controls.Add(Me.Panel13)
        Me.pnlProgress.Controls.Add(Me.Panel12)
        Me.pnlProgress.Controls.Add(Me.Panel11)
        Me.pnlProgress.Controls.Add(Me.Panel9)
        Me.pnlProgress.Controls.Add(Me.Panel10)
        Me.pnlProgress.Location = New System.Drawing.Point(573, 26)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Size = New System.Drawing.Size(241, 43)
        Me.pnlProgress.TabIndex = 51
        Me.pnlProgress.Visible = False
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.lblPrg10)
        Me.Panel20.Controls.Add(Me.lblPB10)
        Me.Panel20.Location = New System.Drawing.Point(216, 2)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(20, 40)
        Me.Panel20.TabIndex = 59
        '
        'lblPrg10
        '
        Me.lblPrg10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg10.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg10.Name = "lblPrg10"
        Me.lblPrg10.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg10.TabIndex = 0
        Me.lblPrg10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB10
        '
        Me.lblPB10.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB10.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB10.Name = "lblPB10"
        Me.lblPB10.Size = New System.Drawing.Size(23, 41)
        Me.lblPB10.TabIndex = 5
        Me.lblPB10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.lblPrg9)
        Me.Panel16.Controls.Add(Me.lblPB9)
        Me.Panel16.Location = New System.Drawing.Point(195, 2)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(20, 40)
        Me.Panel16.TabIndex = 58
        '
        'lblPrg9
        '
        Me.lblPrg9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg9.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg9.Name = "lblPrg9"
        Me.lblPrg9.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg9.TabIndex = 1
        Me.lblPrg9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB9
        '
        Me.lblPB9.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB9.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB9.Name = "lblPB9"
        Me.lblPB9.Size = New System.Drawing.Size(23, 41)
        Me.lblPB9.TabIndex = 5
        Me.lblPB9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.lblPrg8)
        Me.Panel17.Controls.Add(Me.lblPB8)
        Me.Panel17.Location = New System.Drawing.Point(174, 2)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(20, 40)
        Me.Panel17.TabIndex = 57
        '
        'lblPrg8
        '
        Me.lblPrg8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg8.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg8.Name = "lblPrg8"
        Me.lblPrg8.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg8.TabIndex = 1
        Me.lblPrg8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB8
        '
        Me.lblPB8.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB8.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB8.Name = "lblPB8"
        Me.lblPB8.Size = New System.Drawing.Size(23, 41)
        Me.lblPB8.TabIndex = 5
        Me.lblPB8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.lblPrg7)
        Me.Panel18.Controls.Add(Me.lblPB7)
        Me.Panel18.Location = New System.Drawing.Point(153, 2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(20, 40)
        Me.Panel18.TabIndex = 56
        '
        'lblPrg7
        '
        Me.lblPrg7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg7.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg7.Name = "lblPrg7"
        Me.lblPrg7.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg7.TabIndex = 1
        Me.lblPrg7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB7
        '
        Me.lblPB7.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB7.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB7.Name = "lblPB7"
        Me.lblPB7.Size = New System.Drawing.Size(23, 41)
        Me.lblPB7.TabIndex = 5
        Me.lblPB7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.lblPrg6)
        Me.Panel19.Controls.Add(Me.lblPB6)
        Me.Panel19.Location = New System.Drawing.Point(132, 2)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(20, 40)
        Me.Panel19.TabIndex = 55
        '
        'lblPrg6
        '
        Me.lblPrg6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg6.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg6.Name = "lblPrg6"
        Me.lblPrg6.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg6.TabIndex = 1
        Me.lblPrg6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB6
        '
        Me.lblPB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB6.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB6.Name = "lblPB6"
        Me.lblPB6.Size = New System.Drawing.Size(23, 41)
        Me.lblPB6.TabIndex = 5
        Me.lblPB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.lblPrg5)
        Me.Panel14.Controls.Add(Me.lblPB5)
        Me.Panel14.Location = New System.Drawing.Point(111, 2)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(20, 40)
        Me.Panel14.TabIndex = 54
        '
        'lblPrg5
        '
        Me.lblPrg5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg5.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg5.Name = "lblPrg5"
        Me.lblPrg5.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg5.TabIndex = 1
        Me.lblPrg5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB5
        '
        Me.lblPB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB5.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB5.Name = "lblPB5"
        Me.lblPB5.Size = New System.Drawing.Size(23, 41)
        Me.lblPB5.TabIndex = 5
        Me.lblPB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.lblPrg4)
        Me.Panel13.Controls.Add(Me.lblPB4)
        Me.Panel13.Location = New System.Drawing.Point(90, 2)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(20, 40)
        Me.Panel13.TabIndex = 53
        '
        'lblPrg4
        '
        Me.lblPrg4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg4.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg4.Name = "lblPrg4"
        Me.lblPrg4.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg4.TabIndex = 1
        Me.lblPrg4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB4
        '
        Me.lblPB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB4.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB4.Name = "lblPB4"
        Me.lblPB4.Size = New System.Drawing.Size(23, 41)
        Me.lblPB4.TabIndex = 5
        Me.lblPB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.lblPrg3)
        Me.Panel12.Controls.Add(Me.lblPB3)
        Me.Panel12.Location = New System.Drawing.Point(69, 2)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(20, 40)
        Me.Panel12.TabIndex = 52
        '
        'lblPrg3
        '
        Me.lblPrg3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg3.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg3.Name = "lblPrg3"
        Me.lblPrg3.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg3.TabIndex = 1
        Me.lblPrg3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB3
        '
        Me.lblPB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB3.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB3.Name = "lblPB3"
        Me.lblPB3.Size = New System.Drawing.Size(23, 41)
        Me.lblPB3.TabIndex = 5
        Me.lblPB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.lblPrg2)
        Me.Panel11.Controls.Add(Me.lblPB2)
        Me.Panel11.Location = New System.Drawing.Point(48, 2)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(20, 40)
        Me.Panel11.TabIndex = 51
        '
        'lblPrg2
        '
        Me.lblPrg2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg2.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg2.Name = "lblPrg2"
        Me.lblPrg2.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg2.TabIndex = 1
        Me.lblPrg2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB2
        '
        Me.lblPB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB2.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB2.Name = "lblPB2"
        Me.lblPB2.Size = New System.Drawing.Size(23, 41)
        Me.lblPB2.TabIndex = 5
        Me.lblPB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lblPrg0)
        Me.Panel9.Controls.Add(Me.lblPB0)
        Me.Panel9.Location = New System.Drawing.Point(2, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(24, 40)
        Me.Panel9.TabIndex = 49
        '
        'lblPrg0
        '
        Me.lblPrg0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg0.ForeColor = System.Drawing.Color.White
        Me.lblPrg0.Location = New System.Drawing.Point(1, 27)
        Me.lblPrg0.Name = "lblPrg0"
        Me.lblPrg0.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg0.TabIndex = 2
        Me.lblPrg0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB0
        '
        Me.lblPB0.BackColor = System.Drawing.Color.Silver
        Me.lblPB0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB0.Location = New System.Drawing.Point(1, 0)
        Me.lblPB0.Name = "lblPB0"
        Me.lblPB0.Size = New System.Drawing.Size(23, 41)
        Me.lblPB0.TabIndex = 3
        Me.lblPB0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.lblPrg1)
        Me.Panel10.Controls.Add(Me.lblPB1)
        Me.Panel10.Location = New System.Drawing.Point(27, 2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(20, 40)
        Me.Panel10.TabIndex = 50
        '
        'lblPrg1
        '
        Me.lblPrg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPrg1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPrg1.Location = New System.Drawing.Point(-2, 27)
        Me.lblPrg1.Name = "lblPrg1"
        Me.lblPrg1.Size = New System.Drawing.Size(23, 39)
        Me.lblPrg1.TabIndex = 1
        Me.lblPrg1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPB1
        '
        Me.lblPB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.lblPB1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPB1.Location = New System.Drawing.Point(-1, 0)
        Me.lblPB1.Name = "lblPB1"
        Me.lblPB1.Size = New System.Drawing.Size(23, 41)
        Me.lblPB1.TabIndex = 4
        Me.lblPB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnScan
        '
        Me.btnScan.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnScan.Location = New System.Drawing.Point(5, 31)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(121, 58)
        Me.btnScan.TabIndex = 48
        Me.btnScan.TabStop = False
        Me.btnScan.Text = "検索"
        Me.btnScan.UseVisualStyleBackColor = False
        '
        'cmbNS
        '
        Me.cmbNS.Enabled = False
        Me.cmbNS.FormattingEnabled = True
        Me.cmbNS.Location = New System.Drawing.Point(184, 70)
        Me.cmbNS.Name = "cmbNS"
        Me.cmbNS.Size = New System.Drawing.Size(58, 20)
        Me.cmbNS.TabIndex = 21
        Me.cmbNS.TabStop = False
        '
        'chkNS
        '
        Me.chkNS.AutoSize = True
        Me.chkNS.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkNS.Location = New System.Drawing.Point(131, 73)
        Me.chkNS.Name = "chkNS"
        Me.chkNS.Size = New System.Drawing.Size(51, 16)
        Me.chkNS.TabIndex = 20
        Me.chkNS.TabStop = False
        Me.chkNS.Text = "たばこ"
        Me.chkNS.UseVisualStyleBackColor = False
        '
        'CmbMeal
        '
        Me.CmbMeal.Enabled = False
        Me.CmbMeal.FormattingEnabled = True
        Me.CmbMeal.Location = New System.Drawing.Point(184, 49)
        Me.CmbMeal.Name = "CmbMeal"
        Me.CmbMeal.Size = New System.Drawing.Size(58, 20)
        Me.CmbMeal.TabIndex = 19
        Me.CmbMeal.TabStop = False
        '
        'chkDispMeal
        '
        Me.chkDispMeal.AutoSize = True
        Me.chkDispMeal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkDispMeal.Location = New System.Drawing.Point(131, 52)
        Me.chkDispMeal.Name = "chkDispMeal"
        Me.chkDispMeal.Size = New System.Drawing.Size(48, 16)
        Me.chkDispMeal.TabIndex = 18
        Me.chkDispMeal.TabStop = False
        Me.chkDispMeal.Text = "食事"
        Me.chkDispMeal.UseVisualStyleBackColor = False
        '
        'lblTimeStamp
        '
        Me.lblTimeStamp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeStamp.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTimeStamp.Location = New System.Drawing.Point(255, 70)
        Me.lblTimeStamp.Name = "lblTimeStamp"
        Me.lblTimeStamp.Size = New System.Drawing.Size(555, 18)
        Me.lblTimeStamp.TabIndex = 22
        Me.lblTimeStamp.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cmbArea
        '
        Me.cmbArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbArea.FormattingEnabled = True
        Me.cmbArea.Location = New System.Drawing.Point(329, 3)
        Me.cmbArea.Name = "cmbArea"
        Me.cmbArea.Size = New System.Drawing.Size(157, 20)
        Me.cmbArea.TabIndex = 24
        Me.cmbArea.TabStop = False
        Me.cmbArea.Text = "全て"
        '
        'cmbPref
        '
        Me.cmbPref.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbPref.FormattingEnabled = True
        Me.cmbPref.Location = New System.Drawing.Point(184, 3)
        Me.cmbPref.Name = "cmbPref"
        Me.cmbPref.Size = New System.Drawing.Size(90, 20)
        Me.cmbPref.TabIndex = 23
        Me.cmbPref.TabStop = False
        Me.cmbPref.Text = "東京都"
        '
        'chkArea
        '
        Me.chkArea.AutoSize = True
        Me.chkArea.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArea.Location = New System.Drawing.Point(281, 5)
        Me.chkArea.Name = "chkArea"
        Me.chkArea.Size = New System.Drawing.Size(49, 16)
        Me.chkArea.TabIndex = 26
        Me.chkArea.TabStop = False
        Me.chkArea.Text = "エリア"
        Me.chkArea.UseVisualStyleBackColor = False
        '
        'chkPref
        '
        Me.chkPref.AutoSize = True
        Me.chkPref.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkPref.Checked = True
        Me.chkPref.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPref.Enabled = False
        Me.chkPref.Location = New System.Drawing.Point(559, 156)
        Me.chkPref.Name = "chkPref"
        Me.chkPref.Size = New System.Drawing.Size(72, 16)
        Me.chkPref.TabIndex = 25
        Me.chkPref.TabStop = False
        Me.chkPref.Text = "都道府県"
        Me.chkPref.UseVisualStyleBackColor = False
        Me.chkPref.Visible = False
        '
        'lblUp
        '
        Me.lblUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblUp.Location = New System.Drawing.Point(739, 521)
        Me.lblUp.Name = "lblUp"
        Me.lblUp.Size = New System.Drawing.Size(64, 19)
        Me.lblUp.TabIndex = 40
        Me.lblUp.Text = "値上げ"
        Me.lblUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDown
        '
        Me.lblDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblDown.Location = New System.Drawing.Point(807, 521)
        Me.lblDown.Name = "lblDown"
        Me.lblDown.Size = New System.Drawing.Size(64, 19)
        Me.lblDown.TabIndex = 41
        Me.lblDown.Text = "値下げ"
        Me.lblDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChange
        '
        Me.lblChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChange.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblChange.Location = New System.Drawing.Point(875, 521)
        Me.lblChange.Name = "lblChange"
        Me.lblChange.Size = New System.Drawing.Size(64, 19)
        Me.lblChange.TabIndex = 42
        Me.lblChange.Text = "変更有"
        Me.lblChange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFull
        '
        Me.lblFull.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFull.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblFull.Location = New System.Drawing.Point(942, 521)
        Me.lblFull.Name = "lblFull"
        Me.lblFull.Size = New System.Drawing.Size(64, 19)
        Me.lblFull.TabIndex = 43
        Me.lblFull.Text = "満室"
        Me.lblFull.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfo.Location = New System.Drawing.Point(737, 517)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.lblInfo.Size = New System.Drawing.Size(275, 29)
        Me.lblInfo.TabIndex = 15
        '
        'WebAccess
        '
        Me.WebAccess.Location = New System.Drawing.Point(217, 13)
        Me.WebAccess.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebAccess.Name = "WebAccess"
        Me.WebAccess.Size = New System.Drawing.Size(252, 81)
        Me.WebAccess.TabIndex = 44
        '
        'GroupRateBox
        '
        Me.GroupRateBox.BackColor = System.Drawing.Color.White
        Me.GroupRateBox.Controls.Add(Me.lblRateTitle)
        Me.GroupRateBox.Controls.Add(Me.Label10)
        Me.GroupRateBox.Controls.Add(Me.Label11)
        Me.GroupRateBox.Controls.Add(Me.Label12)
        Me.GroupRateBox.Controls.Add(Me.Label13)
        Me.GroupRateBox.Controls.Add(Me.lblRateInfo4)
        Me.GroupRateBox.Controls.Add(Me.lblRateInfo3)
        Me.GroupRateBox.Controls.Add(Me.lblRateInfo2)
        Me.GroupRateBox.Controls.Add(Me.lblRateInfo1)
        Me.GroupRateBox.Controls.Add(Me.grdRateCarve)
        Me.GroupRateBox.Controls.Add(Me.lblRateMode)
        Me.GroupRateBox.Controls.Add(Me.picRateCarve)
        Me.GroupRateBox.Controls.Add(Me.lblRateDate)
        Me.GroupRateBox.Controls.Add(Me.Panel6)
        Me.GroupRateBox.Controls.Add(Me.Label3)
        Me.GroupRateBox.Controls.Add(Me.Button2)
        Me.GroupRateBox.Controls.Add(Me.picRateTitle)
        Me.GroupRateBox.Controls.Add(Me.LinkRoomName)
        Me.GroupRateBox.Controls.Add(Me.LinkPlanName)
        Me.GroupRateBox.Controls.Add(Me.LinkHotelName)
        Me.GroupRateBox.Controls.Add(Me.lblRateWindowArea)
        Me.GroupRateBox.Controls.Add(Me.Label2)
        Me.GroupRateBox.Location = New System.Drawing.Point(337, 91)
        Me.GroupRateBox.Name = "GroupRateBox"
        Me.GroupRateBox.Size = New System.Drawing.Size(424, 452)
        Me.GroupRateBox.TabIndex = 45
        Me.GroupRateBox.TabStop = False
        Me.GroupRateBox.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(277, 237)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 14)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "販売開始"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(277, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 14)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "平均"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(277, 163)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 14)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "最安値"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(277, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 14)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "最高値"
        '
        'lblRateInfo4
        '
        Me.lblRateInfo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRateInfo4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRateInfo4.Location = New System.Drawing.Point(274, 231)
        Me.lblRateInfo4.Name = "lblRateInfo4"
        Me.lblRateInfo4.Size = New System.Drawing.Size(137, 32)
        Me.lblRateInfo4.TabIndex = 18
        Me.lblRateInfo4.Text = "販売開始"
        Me.lblRateInfo4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblRateInfo3
        '
        Me.lblRateInfo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRateInfo3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRateInfo3.Location = New System.Drawing.Point(274, 196)
        Me.lblRateInfo3.Name = "lblRateInfo3"
        Me.lblRateInfo3.Size = New System.Drawing.Size(137, 31)
        Me.lblRateInfo3.TabIndex = 17
        Me.lblRateInfo3.Text = "平均"
        Me.lblRateInfo3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblRateInfo2
        '
        Me.lblRateInfo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRateInfo2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRateInfo2.Location = New System.Drawing.Point(275, 160)
        Me.lblRateInfo2.Name = "lblRateInfo2"
        Me.lblRateInfo2.Size = New System.Drawing.Size(137, 32)
        Me.lblRateInfo2.TabIndex = 16
        Me.lblRateInfo2.Text = "最安値"
        Me.lblRateInfo2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblRateInfo1
        '
        Me.lblRateInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRateInfo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRateInfo1.Location = New System.Drawing.Point(274, 125)
        Me.lblRateInfo1.Name = "lblRateInfo1"
        Me.lblRateInfo1.Size = New System.Drawing.Size(137, 32)
        Me.lblRateInfo1.TabIndex = 15
        Me.lblRateInfo1.Text = "最高値"
        Me.lblRateInfo1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'grdRateCarve
        '
        Me.grdRateCarve.AllowUserToAddRows = False
        Me.grdRateCarve.AllowUserToDeleteRows = False
        Me.grdRateCarve.AllowUserToResizeColumns = False
        Me.grdRateCarve.AllowUserToResizeRows = False
        Me.grdRateCarve.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRateCarve.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colChangeDate, Me.Column2, Me.colChangeRooms, Me.colChangeRate})
        Me.grdRateCarve.Location = New System.Drawing.Point(8, 98)
        Me.grdRateCarve.Name = "grdRateCarve"
        Me.grdRateCarve.ReadOnly = True
        Me.grdRateCarve.RowHeadersVisible = False
        Me.grdRateCarve.RowTemplate.Height = 21
        Me.grdRateCarve.Size = New System.Drawing.Size(259, 166)
        Me.grdRateCarve.TabIndex = 8
        '
        'colChangeDate
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colChangeDate.DefaultCellStyle = DataGridViewCellStyle25
        Me.colChangeDate.HeaderText = "日付"
        Me.colChangeDate.Name = "colChangeDate"
        Me.colChangeDate.ReadOnly = True
        Me.colChangeDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 45
        '
        'colChangeRooms
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colChangeRooms.DefaultCellStyle = DataGridViewCellStyle27
        Me.colChangeRooms.HeaderText = "残室"
        Me.colChangeRooms.Name = "colChangeRooms"
        Me.colChangeRooms.ReadOnly = True
        Me.colChangeRooms.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colChangeRooms.Width = 35
        '
        'colChangeRate
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colChangeRate.DefaultCellStyle = DataGridViewCellStyle28
        Me.colChangeRate.HeaderText = "販売価格"
        Me.colChangeRate.Name = "colChangeRate"
        Me.colChangeRate.ReadOnly = True
        Me.colChangeRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colChangeRate.Width = 59
        '
        'lblRateMode
        '
        Me.lblRateMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRateMode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRateMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRateMode.Location = New System.Drawing.Point(273, 100)
        Me.lblRateMode.Name = "lblRateMode"
        Me.lblRateMode.Size = New System.Drawing.Size(138, 18)
        Me.lblRateMode.TabIndex = 14
        Me.lblRateMode.Text = "※１名当り料金"
        '
        'picRateCarve
        '
        Me.picRateCarve.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRateCarve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRateCarve.Location = New System.Drawing.Point(8, 268)
        Me.picRateCarve.Name = "picRateCarve"
        Me.picRateCarve.Size = New System.Drawing.Size(407, 174)
        Me.picRateCarve.TabIndex = 13
        Me.picRateCarve.TabStop = False
        '
        'lblRateDate
        '
        Me.lblRateDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRateDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRateDate.Location = New System.Drawing.Point(287, 30)
        Me.lblRateDate.Name = "lblRateDate"
        Me.lblRateDate.Size = New System.Drawing.Size(132, 21)
        Me.lblRateDate.TabIndex = 12
        Me.lblRateDate.Text = "0000/00/00(月)"
        Me.lblRateDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(8, 54)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(410, 1)
        Me.Panel6.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(405, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 11)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "×"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button2.Location = New System.Drawing.Point(401, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(17, 16)
        Me.Button2.TabIndex = 4
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'picRateTitle
        '
        Me.picRateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRateTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picRateTitle.Location = New System.Drawing.Point(0, 1)
        Me.picRateTitle.Name = "picRateTitle"
        Me.picRateTitle.Size = New System.Drawing.Size(423, 23)
        Me.picRateTitle.TabIndex = 10
        Me.picRateTitle.TabStop = False
        '
        'LinkRoomName
        '
        Me.LinkRoomName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkRoomName.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkRoomName.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkRoomName.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkRoomName.Location = New System.Drawing.Point(6, 80)
        Me.LinkRoomName.Name = "LinkRoomName"
        Me.LinkRoomName.Size = New System.Drawing.Size(411, 19)
        Me.LinkRoomName.TabIndex = 7
        Me.LinkRoomName.TabStop = True
        Me.LinkRoomName.Text = "LinkLabel2"
        '
        'LinkPlanName
        '
        Me.LinkPlanName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkPlanName.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkPlanName.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkPlanName.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkPlanName.Location = New System.Drawing.Point(6, 61)
        Me.LinkPlanName.Name = "LinkPlanName"
        Me.LinkPlanName.Size = New System.Drawing.Size(411, 19)
        Me.LinkPlanName.TabIndex = 6
        Me.LinkPlanName.TabStop = True
        Me.LinkPlanName.Text = "LinkLabel2"
        '
        'LinkHotelName
        '
        Me.LinkHotelName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkHotelName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkHotelName.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHotelName.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkHotelName.Location = New System.Drawing.Point(6, 33)
        Me.LinkHotelName.Name = "LinkHotelName"
        Me.LinkHotelName.Size = New System.Drawing.Size(285, 19)
        Me.LinkHotelName.TabIndex = 5
        Me.LinkHotelName.TabStop = True
        Me.LinkHotelName.Text = "LinkLabel1"
        '
        'lblRateTitle
        '
        Me.lblRateTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRateTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblRateTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRateTitle.ForeColor = System.Drawing.Color.White
        Me.lblRateTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblRateTitle.Name = "lblRateTitle"
        Me.lblRateTitle.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.lblRateTitle.Size = New System.Drawing.Size(86, 20)
        Me.lblRateTitle.TabIndex = 0
        Me.lblRateTitle.Text = "料金情報"
        Me.lblRateTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRateWindowArea
        '
        Me.lblRateWindowArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRateWindowArea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRateWindowArea.Location = New System.Drawing.Point(0, 24)
        Me.lblRateWindowArea.Name = "lblRateWindowArea"
        Me.lblRateWindowArea.Size = New System.Drawing.Size(421, 428)
        Me.lblRateWindowArea.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(424, 26)
        Me.Label2.TabIndex = 9
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(427, 517)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(245, 61)
        Me.Panel5.TabIndex = 31
        '
        'radPsnMax
        '
        Me.radPsnMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radPsnMax.Location = New System.Drawing.Point(123, 29)
        Me.radPsnMax.Name = "radPsnMax"
        Me.radPsnMax.Size = New System.Drawing.Size(60, 16)
        Me.radPsnMax.TabIndex = 31
        Me.radPsnMax.Text = "人数別"
        Me.radPsnMax.UseVisualStyleBackColor = False
        '
        'radHotelMax
        '
        Me.radHotelMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radHotelMax.Checked = True
        Me.radHotelMax.Location = New System.Drawing.Point(4, 29)
        Me.radHotelMax.Name = "radHotelMax"
        Me.radHotelMax.Size = New System.Drawing.Size(59, 16)
        Me.radHotelMax.TabIndex = 29
        Me.radHotelMax.TabStop = True
        Me.radHotelMax.Text = "施設別"
        Me.radHotelMax.UseVisualStyleBackColor = False
        '
        'radRoomMax
        '
        Me.radRoomMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.radRoomMax.Location = New System.Drawing.Point(63, 29)
        Me.radRoomMax.Name = "radRoomMax"
        Me.radRoomMax.Size = New System.Drawing.Size(66, 16)
        Me.radRoomMax.TabIndex = 26
        Me.radRoomMax.Text = "部屋別"
        Me.radRoomMax.UseVisualStyleBackColor = False
        '
        'panelScanDisp
        '
        Me.panelScanDisp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelScanDisp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelScanDisp.Controls.Add(Me.grdRateTop)
        Me.panelScanDisp.Location = New System.Drawing.Point(824, 110)
        Me.panelScanDisp.Name = "panelScanDisp"
        Me.panelScanDisp.Size = New System.Drawing.Size(126, 77)
        Me.panelScanDisp.TabIndex = 46
        Me.panelScanDisp.Visible = False
        '
        'grdRateTop
        '
        Me.grdRateTop.AllowUserToAddRows = False
        Me.grdRateTop.AllowUserToDeleteRows = False
        Me.grdRateTop.AllowUserToResizeColumns = False
        Me.grdRateTop.AllowUserToResizeRows = False
        Me.grdRateTop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdRateTop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRateTop.ColumnHeadersHeight = 25
        Me.grdRateTop.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.colPlanGrp2, Me.colPlanName2, Me.colRoomGrp2, Me.colRoomName2, Me.colPsn2, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41})
        Me.grdRateTop.EnableHeadersVisualStyles = False
        Me.grdRateTop.Location = New System.Drawing.Point(-1, -1)
        Me.grdRateTop.Name = "grdRateTop"
        Me.grdRateTop.ReadOnly = True
        Me.grdRateTop.RowHeadersVisible = False
        Me.grdRateTop.RowTemplate.Height = 21
        Me.grdRateTop.Size = New System.Drawing.Size(1009, 25)
        Me.grdRateTop.TabIndex = 47
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "施設名"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'colPlanGrp2
        '
        Me.colPlanGrp2.Frozen = True
        Me.colPlanGrp2.HeaderText = "プラングループ"
        Me.colPlanGrp2.Name = "colPlanGrp2"
        Me.colPlanGrp2.ReadOnly = True
        Me.colPlanGrp2.Width = 120
        '
        'colPlanName2
        '
        Me.colPlanName2.Frozen = True
        Me.colPlanName2.HeaderText = "プラン名"
        Me.colPlanName2.Name = "colPlanName2"
        Me.colPlanName2.ReadOnly = True
        Me.colPlanName2.Width = 260
        '
        'colRoomGrp2
        '
        Me.colRoomGrp2.Frozen = True
        Me.colRoomGrp2.HeaderText = "ルームグループ"
        Me.colRoomGrp2.Name = "colRoomGrp2"
        Me.colRoomGrp2.ReadOnly = True
        Me.colRoomGrp2.Width = 120
        '
        'colRoomName2
        '
        Me.colRoomName2.Frozen = True
        Me.colRoomName2.HeaderText = "部屋タイプ"
        Me.colRoomName2.Name = "colRoomName2"
        Me.colRoomName2.ReadOnly = True
        Me.colRoomName2.Width = 200
        '
        'colPsn2
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colPsn2.DefaultCellStyle = DataGridViewCellStyle29
        Me.colPsn2.DividerWidth = 1
        Me.colPsn2.Frozen = True
        Me.colPsn2.HeaderText = "人数"
        Me.colPsn2.Name = "colPsn2"
        Me.colPsn2.ReadOnly = True
        Me.colPsn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPsn2.Width = 40
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "filename"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "HotelCd"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "PlanCd"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "RoomCd"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn11.HeaderText = ""
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn11.Width = 67
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn12.HeaderText = ""
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.Width = 67
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn13.HeaderText = ""
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.Width = 67
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn14.HeaderText = ""
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn14.Width = 67
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn15.HeaderText = ""
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn15.Width = 67
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn16.HeaderText = ""
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.Width = 67
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn17.HeaderText = ""
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn17.Width = 67
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn18.HeaderText = ""
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn18.Width = 67
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn19.HeaderText = ""
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.Width = 67
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn20.HeaderText = ""
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn20.Width = 67
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn21.HeaderText = ""
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn21.Width = 67
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn22.HeaderText = ""
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn22.Width = 67
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn23.HeaderText = ""
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn23.Width = 67
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn24.HeaderText = ""
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn24.Width = 67
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn25.HeaderText = ""
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.Width = 67
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn26.HeaderText = ""
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn26.Width = 67
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn27.HeaderText = ""
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn27.Width = 67
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn28.HeaderText = ""
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn28.Width = 67
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn29.HeaderText = ""
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn29.Width = 67
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn30.HeaderText = ""
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn30.Width = 67
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn31.HeaderText = ""
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn31.Width = 67
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn32.HeaderText = ""
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn32.Width = 67
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn33.HeaderText = ""
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn33.Width = 67
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn34.HeaderText = ""
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 67
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn35.HeaderText = ""
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn35.Width = 67
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn36.HeaderText = ""
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn36.Width = 67
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn37.HeaderText = ""
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn37.Width = 67
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn38.HeaderText = ""
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn38.Width = 67
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewCellStyle58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn39.HeaderText = ""
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn39.Width = 67
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn40.HeaderText = ""
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn40.Width = 67
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn41.HeaderText = ""
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn41.Width = 67
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.radPsnMax)
        Me.Panel7.Controls.Add(Me.btnMaxDisp)
        Me.Panel7.Controls.Add(Me.btnMinDisp)
        Me.Panel7.Controls.Add(Me.btnDispAllplan)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.radRoomMax)
        Me.Panel7.Controls.Add(Me.radHotelMax)
        Me.Panel7.Location = New System.Drawing.Point(5, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(185, 93)
        Me.Panel7.TabIndex = 47
        '
        'btnMaxDisp
        '
        Me.btnMaxDisp.Location = New System.Drawing.Point(122, 0)
        Me.btnMaxDisp.Name = "btnMaxDisp"
        Me.btnMaxDisp.Size = New System.Drawing.Size(62, 22)
        Me.btnMaxDisp.TabIndex = 36
        Me.btnMaxDisp.Text = "最高値"
        Me.btnMaxDisp.UseVisualStyleBackColor = True
        '
        'btnMinDisp
        '
        Me.btnMinDisp.Location = New System.Drawing.Point(61, 0)
        Me.btnMinDisp.Name = "btnMinDisp"
        Me.btnMinDisp.Size = New System.Drawing.Size(62, 22)
        Me.btnMinDisp.TabIndex = 35
        Me.btnMinDisp.Text = "最安値"
        Me.btnMinDisp.UseVisualStyleBackColor = True
        '
        'btnDispAllplan
        '
        Me.btnDispAllplan.Location = New System.Drawing.Point(0, 0)
        Me.btnDispAllplan.Name = "btnDispAllplan"
        Me.btnDispAllplan.Size = New System.Drawing.Size(62, 22)
        Me.btnDispAllplan.TabIndex = 34
        Me.btnDispAllplan.Text = "全て表示"
        Me.btnDispAllplan.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(121, -1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 22)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "最高値"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(60, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 22)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "最安値"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(-1, -1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 22)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "全て表示"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.cmbPref)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.btnNextMonth)
        Me.Panel8.Controls.Add(Me.lblMonth)
        Me.Panel8.Controls.Add(Me.btnLastMonth)
        Me.Panel8.Controls.Add(Me.cmbArea)
        Me.Panel8.Controls.Add(Me.chkDispHotelName)
        Me.Panel8.Controls.Add(Me.cmbHotelName)
        Me.Panel8.Controls.Add(Me.chkArea)
        Me.Panel8.Location = New System.Drawing.Point(195, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(817, 27)
        Me.Panel8.TabIndex = 49
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(130, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "都道府県"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(480, 470)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 15)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "ScanBtnEnabled"
        Me.Label9.Visible = False
        '
        'TimerBtn
        '
        Me.TimerBtn.Interval = 800
        '
        'TimerDownload
        '
        Me.TimerDownload.Interval = 10000
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 580)
        Me.Controls.Add(Me.lblFull)
        Me.Controls.Add(Me.lblChange)
        Me.Controls.Add(Me.lblDown)
        Me.Controls.Add(Me.lblUp)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btnGetNow)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupRateBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.panelScanDisp)
        Me.Controls.Add(Me.btnSetting)
        Me.Controls.Add(Me.btnHotelSetting)
        Me.Controls.Add(Me.btnRoomGrpSetting)
        Me.Controls.Add(Me.chkPref)
        Me.Controls.Add(Me.radPlan)
        Me.Controls.Add(Me.panelScan)
        Me.Controls.Add(Me.btnPlanGrpSetting)
        Me.Controls.Add(Me.radDate)
        Me.Controls.Add(Me.lblWeek3)
        Me.Controls.Add(Me.lblWeek2)
        Me.Controls.Add(Me.btnToday)
        Me.Controls.Add(Me.lblWeek1)
        Me.Controls.Add(Me.WebAccess)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.grdRate)
        Me.Controls.Add(Me.WebHotelAccess)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RateCheckerR 楽天トラベル料金比較"
        CType(Me.grdRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panelScan.ResumeLayout(False)
        Me.panelScan.PerformLayout()
        Me.pnlProgress.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.GroupRateBox.ResumeLayout(False)
        CType(Me.grdRateCarve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRateCarve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRateTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelScanDisp.ResumeLayout(False)
        CType(Me.grdRateTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
