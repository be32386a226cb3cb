Namespace GALDEREN_SI
Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel249 = New System.Windows.Forms.Panel()
        Me.Label553 = New System.Windows.Forms.Label()
        Me.Label554 = New System.Windows.Forms.Label()
        Me.Label555 = New System.Windows.Forms.Label()
        Me.Panel250 = New System.Windows.Forms.Panel()
        Me.Label556 = New System.Windows.Forms.Label()
        Me.GridofGenk2003 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofGenk2004 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Gpb_gm100 = New System.Windows.Forms.GroupBox()
        Me.GridofGenk2000 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofGenk2001 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.GridofGenkTK21 = New GALDEREN_SI.GARDENIA_GRID()
        Me.GridofGenkTK20 = New GALDEREN_SI.GARDENIA_GRID()
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.AeC_GRID8 = New GALDEREN_SI.GARDENIA_GRID()
        Me.AeC_GRID16 = New GALDEREN_SI.GARDENIA_GRID()
        Me.SpC_gm0000 = New System.Windows.Forms.Panel()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Gpb_gm001.SuspendLayout()
        CType(Me.GridofGenk1002, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel68.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        CType(Me.GridofGenk1004, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        CType(Me.GridofGenk1003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Gpb_gm002.SuspendLayout()
        CType(Me.GridofGenk1006, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel83.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel71.SuspendLayout()
        CType(Me.GridofGenk1005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Gpb_gm000.SuspendLayout()
        CType(Me.GridofGenk1001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel50.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        CType(Me.GridofGenk1000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel36.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.GridofGenkTK11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenkTK10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Tab_C002.SuspendLayout()
        Me.Tab_P200.SuspendLayout()
        Me.Gpb_gm202.SuspendLayout()
        CType(Me.GridofGenk3006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk3005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel120.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Panel215.SuspendLayout()
        Me.Panel216.SuspendLayout()
        Me.Panel217.SuspendLayout()
        Me.Panel218.SuspendLayout()
        Me.Gpb_gm201.SuspendLayout()
        CType(Me.GridofGenk3004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk3002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk3003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel106.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel117.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Gpb_gm200.SuspendLayout()
        CType(Me.GridofGenk3000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk3001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.GridofGenkTK31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenkTK30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P300.SuspendLayout()
        Me.Gpb_gm302.SuspendLayout()
        CType(Me.GridofGenk4006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk4005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel233.SuspendLayout()
        Me.Panel235.SuspendLayout()
        Me.Panel236.SuspendLayout()
        Me.Panel237.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.Panel239.SuspendLayout()
        Me.Panel240.SuspendLayout()
        Me.Panel241.SuspendLayout()
        Me.Panel242.SuspendLayout()
        Me.Panel243.SuspendLayout()
        Me.Panel244.SuspendLayout()
        Me.Panel245.SuspendLayout()
        Me.Panel246.SuspendLayout()
        Me.Gpb_gm301.SuspendLayout()
        CType(Me.GridofGenk4002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk4004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk4003, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel219.SuspendLayout()
        Me.Panel220.SuspendLayout()
        Me.Panel221.SuspendLayout()
        Me.Panel222.SuspendLayout()
        Me.Panel223.SuspendLayout()
        Me.Panel224.SuspendLayout()
        Me.Panel225.SuspendLayout()
        Me.Panel226.SuspendLayout()
        Me.Panel227.SuspendLayout()
        Me.Panel228.SuspendLayout()
        Me.Panel229.SuspendLayout()
        Me.Panel230.SuspendLayout()
        Me.Panel231.SuspendLayout()
        Me.Panel232.SuspendLayout()
        Me.Gpb_gm300.SuspendLayout()
        CType(Me.GridofGenk4001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk4000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel44.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        CType(Me.GridofGenkTK40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenkTK41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_C004.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel254.SuspendLayout()
        CType(Me.GridofKyoy1001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel256.SuspendLayout()
        Me.Panel255.SuspendLayout()
        Me.Panel396.SuspendLayout()
        Me.Panel363.SuspendLayout()
        Me.Panel364.SuspendLayout()
        Me.Panel370.SuspendLayout()
        Me.Panel371.SuspendLayout()
        Me.Panel374.SuspendLayout()
        Me.Panel251.SuspendLayout()
        CType(Me.GridofKyoy1000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel253.SuspendLayout()
        Me.Panel252.SuspendLayout()
        Me.Panel394.SuspendLayout()
        Me.Panel395.SuspendLayout()
        Me.Panel388.SuspendLayout()
        Me.Panel389.SuspendLayout()
        Me.Panel390.SuspendLayout()
        Me.Panel391.SuspendLayout()
        Me.Panel392.SuspendLayout()
        Me.Panel393.SuspendLayout()
        CType(Me.GridofKyoyTK10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKyoyTK11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_C005.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel257.SuspendLayout()
        CType(Me.GridofKyoy2001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel258.SuspendLayout()
        Me.Panel259.SuspendLayout()
        Me.Panel260.SuspendLayout()
        Me.Panel261.SuspendLayout()
        Me.Panel262.SuspendLayout()
        Me.Panel263.SuspendLayout()
        Me.Panel264.SuspendLayout()
        Me.Panel265.SuspendLayout()
        Me.Panel266.SuspendLayout()
        CType(Me.GridofKyoy2000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel267.SuspendLayout()
        Me.Panel268.SuspendLayout()
        Me.Panel269.SuspendLayout()
        Me.Panel270.SuspendLayout()
        Me.Panel271.SuspendLayout()
        Me.Panel272.SuspendLayout()
        Me.Panel273.SuspendLayout()
        Me.Panel274.SuspendLayout()
        Me.Panel275.SuspendLayout()
        Me.Panel276.SuspendLayout()
        CType(Me.GridofKyoyTK20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKyoyTK21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_C006.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel277.SuspendLayout()
        CType(Me.GridofKyoy3001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel278.SuspendLayout()
        Me.Panel279.SuspendLayout()
        Me.Panel280.SuspendLayout()
        Me.Panel281.SuspendLayout()
        Me.Panel282.SuspendLayout()
        Me.Panel283.SuspendLayout()
        Me.Panel284.SuspendLayout()
        Me.Panel285.SuspendLayout()
        Me.Panel286.SuspendLayout()
        CType(Me.GridofKyoy3000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel287.SuspendLayout()
        Me.Panel288.SuspendLayout()
        Me.Panel289.SuspendLayout()
        Me.Panel290.SuspendLayout()
        Me.Panel291.SuspendLayout()
        Me.Panel292.SuspendLayout()
        Me.Panel293.SuspendLayout()
        Me.Panel294.SuspendLayout()
        Me.Panel295.SuspendLayout()
        Me.Panel296.SuspendLayout()
        CType(Me.GridofKyoyTK30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKyoyTK31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_C007.SuspendLayout()
        Me.Tab_P700.SuspendLayout()
        Me.Panel297.SuspendLayout()
        CType(Me.GridofKyoy4001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel298.SuspendLayout()
        Me.Panel299.SuspendLayout()
        Me.Panel300.SuspendLayout()
        Me.Panel301.SuspendLayout()
        Me.Panel302.SuspendLayout()
        Me.Panel303.SuspendLayout()
        Me.Panel304.SuspendLayout()
        Me.Panel305.SuspendLayout()
        Me.Panel306.SuspendLayout()
        CType(Me.GridofKyoy4000, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel307.SuspendLayout()
        Me.Panel308.SuspendLayout()
        Me.Panel309.SuspendLayout()
        Me.Panel310.SuspendLayout()
        Me.Panel311.SuspendLayout()
        Me.Panel312.SuspendLayout()
        Me.Panel313.SuspendLayout()
        Me.Panel314.SuspendLayout()
        Me.Panel315.SuspendLayout()
        Me.Panel316.SuspendLayout()
        CType(Me.GridofKyoyTK40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofKyoyTK41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel129.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Panel136.SuspendLayout()
        Me.Panel137.SuspendLayout()
        Me.Panel138.SuspendLayout()
        Me.Panel139.SuspendLayout()
        Me.Panel140.SuspendLayout()
        Me.Panel141.SuspendLayout()
        Me.Panel142.SuspendLayout()
        Me.Panel143.SuspendLayout()
        Me.Panel144.SuspendLayout()
        Me.Panel145.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Panel147.SuspendLayout()
        Me.Panel148.SuspendLayout()
        Me.Panel149.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.AeC_GRID3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.AeC_GRID6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel152.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel163.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.Panel165.SuspendLayout()
        Me.Panel166.SuspendLayout()
        Me.Panel167.SuspendLayout()
        Me.Panel168.SuspendLayout()
        Me.Panel169.SuspendLayout()
        Me.Panel170.SuspendLayout()
        Me.Panel171.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel173.SuspendLayout()
        Me.Panel174.SuspendLayout()
        Me.Panel175.SuspendLayout()
        Me.Panel176.SuspendLayout()
        Me.Panel177.SuspendLayout()
        Me.Panel178.SuspendLayout()
        Me.Panel179.SuspendLayout()
        Me.Panel180.SuspendLayout()
        Me.Panel181.SuspendLayout()
        Me.Panel182.SuspendLayout()
        Me.Panel183.SuspendLayout()
        Me.Panel184.SuspendLayout()
        Me.Panel185.SuspendLayout()
        Me.Panel186.SuspendLayout()
        Me.Panel187.SuspendLayout()
        Me.Panel188.SuspendLayout()
        Me.Panel189.SuspendLayout()
        Me.Panel190.SuspendLayout()
        Me.Panel191.SuspendLayout()
        Me.Panel192.SuspendLayout()
        Me.Panel193.SuspendLayout()
        Me.Panel194.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.AeC_GRID9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.AeC_GRID11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.AeC_GRID14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel195.SuspendLayout()
        Me.Panel196.SuspendLayout()
        Me.Panel197.SuspendLayout()
        Me.Panel198.SuspendLayout()
        Me.Panel199.SuspendLayout()
        Me.Panel200.SuspendLayout()
        Me.Panel201.SuspendLayout()
        Me.Panel202.SuspendLayout()
        Me.Panel203.SuspendLayout()
        Me.Panel204.SuspendLayout()
        Me.Panel205.SuspendLayout()
        Me.Panel206.SuspendLayout()
        Me.Panel207.SuspendLayout()
        Me.Panel208.SuspendLayout()
        Me.Panel209.SuspendLayout()
        Me.Panel210.SuspendLayout()
        Me.Panel211.SuspendLayout()
        Me.Panel212.SuspendLayout()
        Me.Panel213.SuspendLayout()
        Me.Panel214.SuspendLayout()
        Me.Tab_P100.SuspendLayout()
        Me.Gpb_gm102.SuspendLayout()
        CType(Me.GridofGenk2006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk2005, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel93.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Gpb_gm101.SuspendLayout()
        CType(Me.GridofGenk2002, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel247.SuspendLayout()
        Me.Panel248.SuspendLayout()
        Me.Panel249.SuspendLayout()
        Me.Panel250.SuspendLayout()
        CType(Me.GridofGenk2003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk2004, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel88.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Gpb_gm100.SuspendLayout()
        CType(Me.GridofGenk2000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenk2001, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel38.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.GridofGenkTK21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofGenkTK20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_C001.SuspendLayout()
        CType(Me.AeC_GRID8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SpC_gm0000.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(13, 323)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 600)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 0
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Label1)
        Me.Tab_P000.Controls.Add(Me.Label2)
        Me.Tab_P000.Controls.Add(Me.Label3)
        Me.Tab_P000.Controls.Add(Me.Label4)
        Me.Tab_P000.Controls.Add(Me.Label264)
        Me.Tab_P000.Controls.Add(Me.Label270)
        Me.Tab_P000.Controls.Add(Me.Label265)
        Me.Tab_P000.Controls.Add(Me.Label267)
        Me.Tab_P000.Controls.Add(Me.Label268)
        Me.Tab_P000.Controls.Add(Me.Txt_Edg010)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg011)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm001)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg010)
        Me.Tab_P000.Controls.Add(Me.Txt_Edg000)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg001)
        Me.Tab_P000.Controls.Add(Me.Cmb_Edg000)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm002)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm000)
        Me.Tab_P000.Controls.Add(Me.Panel234)
        Me.Tab_P000.Controls.Add(Me.GridofGenkTK11)
        Me.Tab_P000.Controls.Add(Me.GridofGenkTK10)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(936, 568)
        Me.Tab_P000.TabIndex = 1
        Me.Tab_P000.Text = "限界状態設計法"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(3, 109)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 69)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "陸側"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(42, 155)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 23)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "配筋間隔(mm)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(42, 132)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 24)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "副鉄筋径"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(42, 109)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 24)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "主鉄筋径"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label264
        '
        Me.Label264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label264.Location = New System.Drawing.Point(3, 177)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(148, 24)
        Me.Label264.TabIndex = 20
        Me.Label264.Text = "せん断補強筋径"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label270
        '
        Me.Label270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label270.Location = New System.Drawing.Point(3, 41)
        Me.Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(40, 69)
        Me.Label270.TabIndex = 20
        Me.Label270.Text = "海側"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label265
        '
        Me.Label265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label265.Location = New System.Drawing.Point(42, 87)
        Me.Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(109, 23)
        Me.Label265.TabIndex = 20
        Me.Label265.Text = "配筋間隔(mm)"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label267
        '
        Me.Label267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label267.Location = New System.Drawing.Point(42, 64)
        Me.Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(109, 24)
        Me.Label267.TabIndex = 20
        Me.Label267.Text = "副鉄筋径"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label268
        '
        Me.Label268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label268.Location = New System.Drawing.Point(42, 41)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(109, 24)
        Me.Label268.TabIndex = 20
        Me.Label268.Text = "主鉄筋径"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Edg010
        '
        Me.Txt_Edg010.Location = New System.Drawing.Point(359, 159)
        Me.Txt_Edg010.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Edg010.Name = "Txt_Edg010"
        Me.Txt_Edg010.Size = New System.Drawing.Size(107, 22)
        Me.Txt_Edg010.TabIndex = 118
        '
        'Cmb_Edg011
        '
        Me.Cmb_Edg011.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edg011.FormattingEnabled = True
        Me.Cmb_Edg011.Location = New System.Drawing.Point(357, 123)
        Me.Cmb_Edg011.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_Edg011.Name = "Cmb_Edg011"
        Me.Cmb_Edg011.Size = New System.Drawing.Size(116, 23)
        Me.Cmb_Edg011.TabIndex = 117
        '
        'Gpb_gm001
        '
        Me.Gpb_gm001.Controls.Add(Me.GridofGenk1002)
        Me.Gpb_gm001.Controls.Add(Me.Panel68)
        Me.Gpb_gm001.Controls.Add(Me.Panel69)
        Me.Gpb_gm001.Controls.Add(Me.Panel66)
        Me.Gpb_gm001.Controls.Add(Me.Panel67)
        Me.Gpb_gm001.Controls.Add(Me.GridofGenk1004)
        Me.Gpb_gm001.Controls.Add(Me.Panel61)
        Me.Gpb_gm001.Controls.Add(Me.Panel62)
        Me.Gpb_gm001.Controls.Add(Me.Panel63)
        Me.Gpb_gm001.Controls.Add(Me.Panel64)
        Me.Gpb_gm001.Controls.Add(Me.Panel65)
        Me.Gpb_gm001.Controls.Add(Me.GridofGenk1003)
        Me.Gpb_gm001.Controls.Add(Me.Panel56)
        Me.Gpb_gm001.Controls.Add(Me.Panel57)
        Me.Gpb_gm001.Controls.Add(Me.Panel58)
        Me.Gpb_gm001.Controls.Add(Me.Panel59)
        Me.Gpb_gm001.Controls.Add(Me.Panel60)
        Me.Gpb_gm001.Location = New System.Drawing.Point(2, 356)
        Me.Gpb_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm001.Name = "Gpb_gm001"
        Me.Gpb_gm001.Padding = New System.Windows.Forms.Padding(4)
        Me.Gpb_gm001.Size = New System.Drawing.Size(618, 209)
        Me.Gpb_gm001.TabIndex = 111
        Me.Gpb_gm001.TabStop = False
        Me.Gpb_gm001.Text = "使用限界状態"
        '
        'GridofGenk1002
        '
        Me.GridofGenk1002.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1002.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1002.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofGenk1002.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofGenk1002.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1002.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1002.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1002.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1002.GARDENIA_EnterFlg = False
        Me.GridofGenk1002.GARDENIA_GridName = ""
        Me.GridofGenk1002.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1002.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1002.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1002.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1002.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1002.GARDENIA_Img_Enb_Change = 0
        Me.GridofGenk1002.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1002.GARDENIA_LeaveEv_Flg = 0
        Me.GridofGenk1002.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1002.GARDENIA_LineNoFlag = False
        Me.GridofGenk1002.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1002.GARDENIA_RowCount = 0
        Me.GridofGenk1002.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1002.GARDENIA_Txt_Enb_Change = 0
        Me.GridofGenk1002.AllowUserToAddRows = False
        Me.GridofGenk1002.AllowUserToDeleteRows = False
        Me.GridofGenk1002.AllowUserToResizeColumns = False
        Me.GridofGenk1002.AllowUserToResizeRows = False
        Me.GridofGenk1002.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1002.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle53
        Me.GridofGenk1002.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle54.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle54.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle54.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1002.DefaultCellStyle = DataGridViewCellStyle54
        Me.GridofGenk1002.Location = New System.Drawing.Point(147, 122)
        Me.GridofGenk1002.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1002.Name = "GridofGenk1002"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle55.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1002.RowHeadersDefaultCellStyle = DataGridViewCellStyle55
        Me.GridofGenk1002.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1002.RowTemplate.Height = 18
        Me.GridofGenk1002.ShowCellToolTips = False
        Me.GridofGenk1002.Size = New System.Drawing.Size(161, 83)
        Me.GridofGenk1002.TabIndex = 10
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label322)
        Me.Panel68.Controls.Add(Me.Label323)
        Me.Panel68.Location = New System.Drawing.Point(3, 184)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(145, 21)
        Me.Panel68.TabIndex = 176
        '
        'Label322
        '
        Me.Label322.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label322.Location = New System.Drawing.Point(68, 8)
        Me.Label322.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(23, 11)
        Me.Label322.TabIndex = 157
        Me.Label322.Text = "c"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(53, 2)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(25, 15)
        Me.Label323.TabIndex = 3
        Me.Label323.Text = "σ'"
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label324)
        Me.Panel69.Controls.Add(Me.Label325)
        Me.Panel69.Location = New System.Drawing.Point(3, 164)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(145, 21)
        Me.Panel69.TabIndex = 175
        '
        'Label324
        '
        Me.Label324.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label324.Location = New System.Drawing.Point(82, 8)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(21, 11)
        Me.Label324.TabIndex = 157
        Me.Label324.Text = "ck"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(53, 2)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(34, 15)
        Me.Label325.TabIndex = 3
        Me.Label325.Text = "0.4f'"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label318)
        Me.Panel66.Controls.Add(Me.Label319)
        Me.Panel66.Controls.Add(Me.Label320)
        Me.Panel66.Location = New System.Drawing.Point(3, 144)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(145, 21)
        Me.Panel66.TabIndex = 174
        '
        'Label318
        '
        Me.Label318.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label318.Location = New System.Drawing.Point(80, 8)
        Me.Label318.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(11, 11)
        Me.Label318.TabIndex = 157
        Me.Label318.Text = "d"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(92, 2)
        Me.Label319.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(53, 15)
        Me.Label319.TabIndex = 129
        Me.Label319.Text = "(kN・m)"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(2, 2)
        Me.Label320.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(83, 15)
        Me.Label320.TabIndex = 3
        Me.Label320.Text = "設計用値 M"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label321)
        Me.Panel67.Location = New System.Drawing.Point(3, 122)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(145, 23)
        Me.Panel67.TabIndex = 173
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(8, 3)
        Me.Label321.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(128, 15)
        Me.Label321.TabIndex = 3
        Me.Label321.Text = "曲げひび割れの検討"
        '
        'GridofGenk1004
        '
        Me.GridofGenk1004.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1004.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1004.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofGenk1004.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofGenk1004.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1004.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1004.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1004.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1004.GARDENIA_EnterFlg = False
        Me.GridofGenk1004.GARDENIA_GridName = ""
        Me.GridofGenk1004.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1004.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1004.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1004.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1004.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1004.GARDENIA_Img_Enb_Change = 0
        Me.GridofGenk1004.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1004.GARDENIA_LeaveEv_Flg = 0
        Me.GridofGenk1004.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1004.GARDENIA_LineNoFlag = False
        Me.GridofGenk1004.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1004.GARDENIA_RowCount = 0
        Me.GridofGenk1004.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1004.GARDENIA_Txt_Enb_Change = 0
        Me.GridofGenk1004.AllowUserToAddRows = False
        Me.GridofGenk1004.AllowUserToDeleteRows = False
        Me.GridofGenk1004.AllowUserToResizeColumns = False
        Me.GridofGenk1004.AllowUserToResizeRows = False
        Me.GridofGenk1004.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle56.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1004.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle56
        Me.GridofGenk1004.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle57.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1004.DefaultCellStyle = DataGridViewCellStyle57
        Me.GridofGenk1004.Location = New System.Drawing.Point(454, 16)
        Me.GridofGenk1004.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1004.Name = "GridofGenk1004"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1004.RowHeadersDefaultCellStyle = DataGridViewCellStyle58
        Me.GridofGenk1004.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1004.RowTemplate.Height = 18
        Me.GridofGenk1004.ShowCellToolTips = False
        Me.GridofGenk1004.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk1004.TabIndex = 9
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label308)
        Me.Panel61.Controls.Add(Me.Label309)
        Me.Panel61.Location = New System.Drawing.Point(310, 98)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(145, 21)
        Me.Panel61.TabIndex = 172
        '
        'Label308
        '
        Me.Label308.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label308.Location = New System.Drawing.Point(42, 8)
        Me.Label308.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(23, 11)
        Me.Label308.TabIndex = 157
        Me.Label308.Text = "wd"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(28, 2)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(99, 15)
        Me.Label309.TabIndex = 3
        Me.Label309.Text = "σ    の制限値"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label310)
        Me.Panel62.Controls.Add(Me.Label311)
        Me.Panel62.Location = New System.Drawing.Point(310, 78)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(145, 21)
        Me.Panel62.TabIndex = 171
        '
        'Label310
        '
        Me.Label310.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label310.Location = New System.Drawing.Point(66, 8)
        Me.Label310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(23, 11)
        Me.Label310.TabIndex = 157
        Me.Label310.Text = "wd"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(53, 2)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(22, 15)
        Me.Label311.TabIndex = 3
        Me.Label311.Text = "σ"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label312)
        Me.Panel63.Controls.Add(Me.Label313)
        Me.Panel63.Location = New System.Drawing.Point(310, 58)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(145, 21)
        Me.Panel63.TabIndex = 170
        '
        'Label312
        '
        Me.Label312.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label312.Location = New System.Drawing.Point(64, 8)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(21, 11)
        Me.Label312.TabIndex = 157
        Me.Label312.Text = "cd"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(53, 2)
        Me.Label313.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(70, 15)
        Me.Label313.TabIndex = 3
        Me.Label313.Text = "V    ×0.7"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label314)
        Me.Panel64.Controls.Add(Me.Label315)
        Me.Panel64.Controls.Add(Me.Label316)
        Me.Panel64.Location = New System.Drawing.Point(310, 38)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(145, 21)
        Me.Panel64.TabIndex = 169
        '
        'Label314
        '
        Me.Label314.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label314.Location = New System.Drawing.Point(81, 8)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(11, 11)
        Me.Label314.TabIndex = 157
        Me.Label314.Text = "d"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(110, 2)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(34, 15)
        Me.Label315.TabIndex = 129
        Me.Label315.Text = "(kN)"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(4, 2)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(81, 15)
        Me.Label316.TabIndex = 3
        Me.Label316.Text = "設計用値 V"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label317)
        Me.Panel65.Location = New System.Drawing.Point(310, 16)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(145, 23)
        Me.Panel65.TabIndex = 168
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(4, 3)
        Me.Label317.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(141, 15)
        Me.Label317.TabIndex = 3
        Me.Label317.Text = "せん断ひび割れの検討"
        '
        'GridofGenk1003
        '
        Me.GridofGenk1003.GARDENIA_Cell_Col_Flg = True
        Me.GridofGenk1003.GARDENIA_Cell_EditFlg = True
        Me.GridofGenk1003.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofGenk1003.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofGenk1003.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofGenk1003.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofGenk1003.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofGenk1003.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofGenk1003.GARDENIA_EnterFlg = False
        Me.GridofGenk1003.GARDENIA_GridName = ""
        Me.GridofGenk1003.GARDENIA_Gyo_CFlg = False
        Me.GridofGenk1003.GARDENIA_Gyo_Nmax = 0
        Me.GridofGenk1003.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofGenk1003.GARDENIA_HelpMsgFlag = False
        Me.GridofGenk1003.Gardenia_Img_Click_Flg = True
        Me.GridofGenk1003.GARDENIA_Img_Enb_Change = 0
        Me.GridofGenk1003.GARDENIA_KeyCmdDelFlg = False
        Me.GridofGenk1003.GARDENIA_LeaveEv_Flg = 0
        Me.GridofGenk1003.GARDENIA_LineMenuFlag = False
        Me.GridofGenk1003.GARDENIA_LineNoFlag = False
        Me.GridofGenk1003.GARDENIA_ReadOnly_Flg = False
        Me.GridofGenk1003.GARDENIA_RowCount = 0
        Me.GridofGenk1003.GARDENIA_SelectCellColor_Flg = False
        Me.GridofGenk1003.GARDENIA_Txt_Enb_Change = 0
        Me.GridofGenk1003.AllowUserToAddRows = False
        Me.GridofGenk1003.AllowUserToDeleteRows = False
        Me.GridofGenk1003.AllowUserToResizeColumns = False
        Me.GridofGenk1003.AllowUserToResizeRows = False
        Me.GridofGenk1003.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1003.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle59
        Me.GridofGenk1003.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle60.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofGenk1003.DefaultCellStyle = DataGridViewCellStyle60
        Me.GridofGenk1003.Location = New System.Drawing.Point(147, 16)
        Me.GridofGenk1003.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofGenk1003.Name = "GridofGenk1003"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle61.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle61.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofGenk1003.RowHeadersDefaultCellStyle = DataGridViewCellStyle61
        Me.GridofGenk1003.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofGenk1003.RowTemplate.Height = 18
        Me.GridofGenk1003.ShowCellToolTips = False
        Me.GridofGenk1003.Size = New System.Drawing.Size(161, 103)
        Me.GridofGenk1003.TabIndex = 8
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label301)
        Me.Panel56.Location = New System.Drawing.Point(3, 98)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(145, 21)
        Me.Panel56.TabIndex = 167
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(33, 2)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(90, 15)
        Me.Label301.TabIndex = 3
        Me.Label301.Text = "ひび割れ幅 W"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label302)
        Me.Panel57.Location = New System.Drawing.Point(3, 78)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(145, 21)
        Me.Panel57.TabIndex = 166
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(33, 2)
        Me.Label302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(104, 15)
        Me.Label302.TabIndex = 3
        Me.Label302.Text = "許容ひび割れ幅"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label303)
        Me.Panel58.Location = New System.Drawing.Point(3, 58)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(145, 21)
        Me.Panel58.TabIndex = 165
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(33, 2)
        Me.Label303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(82, 15)
        Me.Label303.TabIndex = 3
        Me.Label303.Text = "増加応力度"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label304)
        Me.Panel59.Controls.Add(Me.Label305)
        Me.Panel59.Controls.Add(Me.Label306)
        Me.Panel59.Location = New System.Drawing.Point(3, 38)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(145, 21)
        Me.Panel59.TabIndex = 164
        '
        'Label304
        '
        Me.Label304.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label304.Location = New System.Drawing.Point(80, 8)
        Me.Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(11, 11)
        Me.Label304.TabIndex = 157
        Me.Label304.Text = "d"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(92, 2)
        Me.Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(53, 15)
        Me.Label305.TabIndex = 129
        Me.Label305.Text = "(kN・m)"
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(2, 2)
        Me.Label306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(83, 15)
        Me.Label306.TabIndex = 3
        Me.Label306.Text = "設計用値 M"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub
End Class
End Namespace
