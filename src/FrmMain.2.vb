' Set_Control builds the main window at a fixed 960 x 720, centred on its screen, and gathers the
' tab controls, toolbar buttons, menu items and picture boxes into index-parallel arrays. Tab
' controls owned by other forms are placed on this window, and those forms are given this window's
' status label. Each form's own setup routine then runs, and all nine tabs are hidden and disabled
' except tab 0. The arrays must be filled before the shared loop and the final binding step use
' them. RegisterBindings runs last and maps property names to the controls and grids that hold
' their values, through ECD and EGD.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------
    '   コントロールの配置設定
    '------------------------------------------------------------
    Private Sub Set_Control()
        Dim i As Integer
        Dim j As Integer
        Dim sz As Size
        Dim pt As Point

        ' Size and MinimumSize both take this value, so the user can enlarge the window but never
        ' shrink it below 960 x 720.
        sz = New Size(960, 720)                                                     'Main 960 X 720
        pt = New Point(1, ToolStrip2.Bottom)

        Dim Fnt1 As New Font("ＭＳ Ｐゴシック", 9)
        Dim Fnt2 As New Font("ＭＳ Ｐゴシック", 8)

        Size = sz
        MinimumSize = sz

        ' The window is centred on the full bounds of its screen, not the working area. For
        ' example, a 1920 x 1080 screen at the origin gives Left = 960 - 480 = 480 and
        ' Top = 540 - 360 = 180.
        Left = CInt(System.Windows.Forms.Screen.GetBounds(Me).Left + System.Windows.Forms.Screen.GetBounds(Me).Width / 2 - sz.Width / 2)
        Top = CInt(System.Windows.Forms.Screen.GetBounds(Me).Top + System.Windows.Forms.Screen.GetBounds(Me).Height / 2 - sz.Height / 2)

        '-----------------------------------------------------------------------------------------------------------
        SW_OS = WindowsOS_Check()
        Cmb_KB(0) = -1
        Cmb_KB(1) = -1
        sw_KntPos = 0

        ' ReDim(8) gives nine slots, indices 0 to 8. The loop at 156 indexes ToolBt and ToolBL
        ' with the same i as Tab_gm, so all of these arrays must stay the same length.
        ReDim Tab_gm(8)
        ReDim ToolBt(8)
        ReDim ToolSt(8)
        ReDim ToolBL(8)
        Init_Include_Data()
        '-----------------Tab Control add---------------------
        Me.Controls.Add(FrmM_KuiSun.Tab_C001)
        Me.Controls.Add(FrmM_JbkDat.Tab_C002)
        Me.Controls.Add(FrmM_KuiPST.Tab_C003)
        Me.Controls.Add(FrmM_KuiDos.Tab_C004)
        Me.Controls.Add(FrmM_OthGyk.Tab_C005)

        Me.Controls.Add(FrmM_CalJkn.Tab_C007)
        Me.Controls.Add(FrmM_GnkJkn.Tab_C008)

        '------------------------------------------------------
        FrmM_KuiSun.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_JbkDat_RC.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_JbkDat_PC.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_KuiPST.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_KuiDos.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_OthGyk.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_CalJkn.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_GnkJkn.ToolStripStatusLabel1 = ToolStripStatusLabel1

        Tab_gm(0) = Tab_C000
        Tab_gm(1) = FrmM_KuiSun.Tab_C001
        Tab_gm(2) = FrmM_JbkDat.Tab_C002
        Tab_gm(3) = FrmM_KuiPST.Tab_C003
        Tab_gm(4) = FrmM_KuiDos.Tab_C004
        Tab_gm(5) = FrmM_OthGyk.Tab_C005
        Tab_gm(6) = Tab_C006
        Tab_gm(7) = FrmM_CalJkn.Tab_C007
        Tab_gm(8) = FrmM_GnkJkn.Tab_C008

        ' Base_BackColor is copied before the loop at 156 sets every page's BackColor to
        ' Me.BackColor. Done later, it would pick up the form colour instead of the page's
        ' original colour. It is passed to Set_Control_Jbk and Set_Control_Gyk.
        Base_BackColor = Color.FromArgb(Tab_gm(0).TabPages(0).BackColor.A, _
           Tab_gm(0).TabPages(0).BackColor.R, _
           Tab_gm(0).TabPages(0).BackColor.G, _
           Tab_gm(0).TabPages(0).BackColor.B)

        ToolBt(0) = Tool_Bt00
        ToolBt(1) = Tool_Bt01
        ToolBt(2) = Tool_Bt02
        ToolBt(3) = Tool_Bt03
        ToolBt(4) = Tool_Bt04
        ToolBt(5) = Tool_Bt05
        ToolBt(6) = Tool_Bt06
        ToolBt(7) = Tool_Bt07
        ToolBt(8) = Tool_Bt08

        ToolSt(0) = MenuItem_Input000
        ToolSt(1) = MenuItem_Input001
        ToolSt(2) = MenuItem_Input002
        ToolSt(3) = MenuItem_Input003
        ToolSt(4) = MenuItem_Input004
        ToolSt(5) = MenuItem_Input005
        ToolSt(6) = MenuItem_Input006
        ToolSt(7) = MenuItem_Input007
        ToolSt(8) = MenuItem_Input008

        ' The menu texts do not follow index order. Index 3 is given accelerator &C and index 2 is
        ' given &D, and index 6 takes &J after &H on index 8.
        ToolSt(0).Text = "基本条件(&A)"
        ToolSt(1).Text = "杭寸法(&B)"
        ToolSt(3).Text = "格点式ST(&C)"
        ToolSt(2).Text = "上部工(&D)"
        ToolSt(4).Text = "土質条件(&E)"
        ToolSt(5).Text = "他外力(&F)"
        ToolSt(7).Text = "計算条件(&G)"
        ToolSt(8).Text = "限界状態(&H)"
        ToolSt(6).Text = "模式図(&J)"
        '------------------------------------------------------
        ToolStripStatusLabel1.Text = ""

        ' Each picture box gets a bitmap the size of its client rectangle at this moment, and
        ' Pic_bm keeps a Graphics that draws onto that bitmap. If a box is resized later, its
        ' bitmap keeps the original size.
        ReDim Pic_bm(1)
        ReDim Pic_gm(1)
        Pic_gm(0) = Pic_gm0010
        Pic_gm(1) = Pic_gm0011
        For i = 0 To Pic_gm.Length - 1
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next

        '------------------------------------------------
        ReDim RecentFile(4)
        RecentFile(0) = MenuItem_RecentFile00
        RecentFile(1) = MenuItem_RecentFile01
        RecentFile(2) = MenuItem_RecentFile02
        RecentFile(3) = MenuItem_RecentFile03
        RecentFile(4) = MenuItem_RecentFile04
        For i = 0 To RecentFile.Length - 1
            RecentFile(i).Visible = False
            RecentFile(i).Text = ""
        Next
        '------------------------------------------------
        ReDim Dsp_KuiPos_Dt(3)
        Dsp_KuiPos_Dt(0) = MenuItem_Dsp_KuiPos_00
        Dsp_KuiPos_Dt(1) = MenuItem_Dsp_KuiPos_01
        Dsp_KuiPos_Dt(2) = MenuItem_Dsp_KuiPos_02
        Dsp_KuiPos_Dt(3) = MenuItem_Dsp_KuiPos_03
        '------------------------------------------------
        ReDim Dsp_Mosiki_Dt(3)
        Dsp_Mosiki_Dt(0) = MenuItem_Dsp_Moshiki_00
        Dsp_Mosiki_Dt(1) = MenuItem_Dsp_Moshiki_01
        Dsp_Mosiki_Dt(2) = MenuItem_Dsp_Moshiki_02
        Dsp_Mosiki_Dt(3) = MenuItem_Dsp_Moshiki_03
        '------------------------------------------------

        ax = 2 : ay = 5
        moFnt = New Font("ＭＳ ゴシック", 11)
        '------------------------------------------------
        Call Set_Control_Khn()
        Call FrmM_KuiSun.Set_Control_Kui()
        Call FrmM_JbkDat.Set_Control_Jbk(Base_BackColor)
        Call FrmM_KuiPST.Set_Control_PST()
        Call FrmM_CalJkn.Set_Control_Dst()
        Call FrmM_KuiDos.Set_Control_Dos()
        Call FrmM_OthGyk.Set_Control_Gyk(Base_BackColor)
        Call Set_Control_Msk()
        Call FrmM_CalJkn.Set_Control_Cal(SW_OS, Color.SkyBlue)
        Call FrmM_GnkJkn.Set_Control_Gnk()
        '------------------------------------------------

        For i = 0 To Tab_gm.Length - 1
            Tab_gm(i).Location = pt
            Tab_gm(i).Enabled = False
            Tab_gm(i).Visible = False
            ToolBt(i).CheckOnClick = True
            ToolBL(i) = False

            Tab_gm(i).AllowDrop = True              'MAIN Window
            For j = 0 To Tab_gm(i).TabCount - 1
                Tab_gm(i).TabPages(j).UseVisualStyleBackColor = False               'MAIN Window
                Tab_gm(i).TabPages(j).BackColor = Me.BackColor
            Next
        Next


        ' Only tab 0 is enabled and shown at startup.
        Tab_gm(0).Enabled = True
        Tab_gm(0).Visible = True

        Call frmKuiSun.Set_Control()
        Call Set_tkmj()
        Call Set_HelpName()
        ' The path found for index.html is stored in HlpEXE and then passed to
        ' Save_HTML_EXEPATH_FILE.
        HlpEXE = FindExecutableFile("index.html")
        Call Save_HTML_EXEPATH_FILE(HlpEXE)
        '------------------------------------------------------------------------------------------------------
        Lbl_gm000.Top = 5 : Lbl_gm000.Left = 5
        ' Set_ToolStrip ignores its argument. The only effect of this call is that Lbl_gm000,
        ' positioned on the line above, starts hidden.
        Call Set_ToolStrip(True)                'ToolStrip 初期化
        '------------------------------------------------------------------------------------------------------
        Call RegisterBindings()

    End Sub

    ''' <summary>
    ''' ECD.Set_PropertyControlMap links a property name to a single control or group box, and
    ''' EGD.Set_Property_Grid_Map links a name to a grid. The controls come from this form and from
    ''' several other forms. ECD.RegisterInputHandlers is called after all ECD maps are registered.
    ''' </summary>
    Private Sub RegisterBindings()
        ECD.Set_PropertyControlMap("上部工形状", Gpb_gm0004)
        ECD.Set_PropertyControlMap("法線平行方向杭本数", Txt_gm0010)
        ECD.Set_PropertyControlMap("法線直角方向杭本数", Txt_gm0011)
        ECD.Set_PropertyControlMap("計算検討箇所", Gpb_gm0007)
        ECD.Set_PropertyControlMap("検討条件－法線平行方向1", Gpb_gm0030)
        ECD.Set_PropertyControlMap("検討条件－法線平行方向2", Gpb_gm0031)
        ECD.Set_PropertyControlMap("検討条件－法線直角方向1", Gpb_gm0032)
        ECD.Set_PropertyControlMap("検討条件－法線直角方向2", Gpb_gm0033)
        ECD.Set_PropertyControlMap("渡版厚さ", Txt_gm0012)
        ECD.Set_PropertyControlMap("渡版自重", Txt_gm0013)

        EGD.Set_Property_Grid_Map("法線平行方向杭配置", GridofPile0)
        EGD.Set_Property_Grid_Map("法線直角方向杭配置", GridofPile1)
        EGD.Set_Property_Grid_Map("杭寸法", FrmM_KuiSun.GridofKuiSun)
        EGD.Set_Property_Grid_Map("杭補強", FrmM_KuiSun.GridofKuiHky0)
        EGD.Set_Property_Grid_Map("腐食－現況", FrmM_KuiSun.GridofKuiFsk0)
        EGD.Set_Property_Grid_Map("腐食－耐用", FrmM_KuiSun.GridofKuiFsk1)
        '------------------------------------------------------------------------------------------------------
        'PC 01:主桁諸元
        ECD.Set_PropertyControlMap("受梁諸元簡易", FrmM_JbkDat_PC.Pnl_gm0200)
        ECD.Set_PropertyControlMap("杭の考え方", FrmM_JbkDat_PC.Gpb_gm0214)
        ECD.Set_PropertyControlMap("ホロー桁標準部", FrmM_JbkDat_PC.Btn_gm0221)
        ECD.Set_PropertyControlMap("ホロー桁支点部", FrmM_JbkDat_PC.Btn_gm0224)
        ECD.Set_PropertyControlMap("ホロー桁本数", FrmM_JbkDat_PC.Txt_gm0213)
        EGD.Set_Property_Grid_Map("受梁諸元詳細", FrmM_JbkDat_PC.GridofPCJBK_Uke)
        EGD.Set_Property_Grid_Map("ホロー桁長", FrmM_JbkDat_PC.GridofHoroLen)

        'RC 01:形状
        EGD.Set_Property_Grid_Map("上部工形状－法線直角方向1", FrmM_JbkDat_RC.GridofRCJBK_Sun0)
        EGD.Set_Property_Grid_Map("上部工形状－法線平行方向1", FrmM_JbkDat_RC.GridofRCJBK_Sun1)
        EGD.Set_Property_Grid_Map("上部工形状－法線直角方向2", FrmM_JbkDat_RC.GridofRCJBK_Sun2)
        EGD.Set_Property_Grid_Map("上部工形状－法線平行方向2", FrmM_JbkDat_RC.GridofRCJBK_Sun3)
        '杭頭部
        EGD.Set_Property_Grid_Map("ST部", FrmM_KuiPST.GridofPSTList)
        EGD.Set_Property_Grid_Map("ST部腐食", FrmM_KuiPST.GridofPSTList_fv)
        EGD.Set_Property_Grid_Map("ST部腐食詳細", FrmM_KuiPST.GridofFsk30)
        '土質条件
        EGD.Set_Property_Grid_Map("土質条件", FrmM_KuiDos.GridofDoso)

        '杭軸方向
        ECD.Set_PropertyControlMap("杭軸方向のバネ定数", FrmM_CalJkn.Gpb_gm0302)
        ECD.Set_PropertyControlMap("杭の支持力諸元", FrmM_CalJkn.Pnl_gm0712)
        EGD.Set_Property_Grid_Map("杭支持力諸元", FrmM_CalJkn.GridofKuiSeko)

        '入力
        ECD.RegisterInputHandlers()

    End Sub

    ''' <summary>
    ''' B is never read. Every call simply hides Lbl_gm000.
    ''' </summary>
    Public Sub Set_ToolStrip(ByVal B As Boolean)
        Lbl_gm000.Visible = False
    End Sub

End Class
