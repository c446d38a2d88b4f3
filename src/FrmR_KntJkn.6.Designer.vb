Partial Class FrmR_KntJkn
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'frmRslt の方向 0 のコントロール（Tab_P000 以下）と同じ構成です。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Tab_Rslt = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P010 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Btn_gm023 = New System.Windows.Forms.Button()
        Me.Btn_gm022 = New System.Windows.Forms.Button()
        Me.Btn_gm021 = New System.Windows.Forms.Button()
        Me.Btn_gm020 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt0000 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Pnl_ys000 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0018 = New System.Windows.Forms.Label()
        Me.Lbl_gm0014 = New System.Windows.Forms.Label()
        Me.Lbl_gm0015 = New System.Windows.Forms.Label()
        Me.Lbl_gm0013 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0017 = New System.Windows.Forms.Label()
        Me.Lbl_gm0011 = New System.Windows.Forms.Label()
        Me.Lbl_gm0012 = New System.Windows.Forms.Label()
        Me.Lbl_gm0010 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0016 = New System.Windows.Forms.Label()
        Me.Lbl_gm0008 = New System.Windows.Forms.Label()
        Me.Lbl_gm0009 = New System.Windows.Forms.Label()
        Me.Lbl_gm0007 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0001 = New System.Windows.Forms.Label()
        Me.Lbl_gm0003 = New System.Windows.Forms.Label()
        Me.Lbl_gm0004 = New System.Windows.Forms.Label()
        Me.Lbl_gm0002 = New System.Windows.Forms.Label()
        Me.Lbl_nm0000 = New System.Windows.Forms.Label()
        Me.Lbl_gm0006 = New System.Windows.Forms.Label()
        Me.Lbl_gm0001 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_gm0000 = New System.Windows.Forms.Label()
        Me.Pnl_gm0000 = New System.Windows.Forms.Panel()
        Me.Btn_gm003 = New System.Windows.Forms.Button()
        Me.Btn_gm002 = New System.Windows.Forms.Button()
        Me.Btn_gm001 = New System.Windows.Forms.Button()
        Me.Btn_gm000 = New System.Windows.Forms.Button()
        Me.Cmb_gm000 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lbl_gm0005 = New System.Windows.Forms.Label()
        Me.Tab_P011 = New System.Windows.Forms.TabPage()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Btn_gm027 = New System.Windows.Forms.Button()
        Me.Btn_gm026 = New System.Windows.Forms.Button()
        Me.Btn_gm025 = New System.Windows.Forms.Button()
        Me.Btn_gm024 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt0001 = New System.Windows.Forms.Label()
        Me.Pnl_kt_base = New System.Windows.Forms.Panel()
        Me.Pnl_kt0002 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Lbl_gH0013 = New System.Windows.Forms.Label()
        Me.Lbl_gH0012 = New System.Windows.Forms.Label()
        Me.Lbl_gH0014 = New System.Windows.Forms.Label()
        Me.Lbl_nm0044 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Lbl_gH0001 = New System.Windows.Forms.Label()
        Me.Lbl_gH0000 = New System.Windows.Forms.Label()
        Me.Lbl_gH0002 = New System.Windows.Forms.Label()
        Me.Lbl_nm0040 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Lbl_gH0010 = New System.Windows.Forms.Label()
        Me.Lbl_gH0009 = New System.Windows.Forms.Label()
        Me.Lbl_gH0011 = New System.Windows.Forms.Label()
        Me.Lbl_nm0043 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Lbl_gH0004 = New System.Windows.Forms.Label()
        Me.Lbl_gH0003 = New System.Windows.Forms.Label()
        Me.Lbl_gH0005 = New System.Windows.Forms.Label()
        Me.Lbl_nm0041 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Lbl_gH0007 = New System.Windows.Forms.Label()
        Me.Lbl_gH0006 = New System.Windows.Forms.Label()
        Me.Lbl_gH0008 = New System.Windows.Forms.Label()
        Me.Lbl_nm0042 = New System.Windows.Forms.Label()
        Me.Pnl_kt0001 = New System.Windows.Forms.Panel()
        Me.Panel134 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0029 = New System.Windows.Forms.Label()
        Me.Lbl_nm0028 = New System.Windows.Forms.Label()
        Me.Lbl_nm0027 = New System.Windows.Forms.Label()
        Me.Lbl_gk0013 = New System.Windows.Forms.Label()
        Me.Lbl_gk0012 = New System.Windows.Forms.Label()
        Me.Lbl_gk0014 = New System.Windows.Forms.Label()
        Me.Lbl_nm0026 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0033 = New System.Windows.Forms.Label()
        Me.Lbl_nm0031 = New System.Windows.Forms.Label()
        Me.Lbl_gk0016 = New System.Windows.Forms.Label()
        Me.Lbl_gk0015 = New System.Windows.Forms.Label()
        Me.Lbl_gk0017 = New System.Windows.Forms.Label()
        Me.Lbl_nm0030 = New System.Windows.Forms.Label()
        Me.Lbl_nm0032 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Lbl_gk0001 = New System.Windows.Forms.Label()
        Me.Lbl_gk0000 = New System.Windows.Forms.Label()
        Me.Lbl_gk0002 = New System.Windows.Forms.Label()
        Me.Lbl_nm0020 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0025 = New System.Windows.Forms.Label()
        Me.Lbl_gk0010 = New System.Windows.Forms.Label()
        Me.Lbl_gk0009 = New System.Windows.Forms.Label()
        Me.Lbl_gk0011 = New System.Windows.Forms.Label()
        Me.Lbl_nm0024 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Lbl_gk0004 = New System.Windows.Forms.Label()
        Me.Lbl_gk0003 = New System.Windows.Forms.Label()
        Me.Lbl_gk0005 = New System.Windows.Forms.Label()
        Me.Lbl_nm0021 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0023 = New System.Windows.Forms.Label()
        Me.Lbl_gk0007 = New System.Windows.Forms.Label()
        Me.Lbl_gk0006 = New System.Windows.Forms.Label()
        Me.Lbl_gk0008 = New System.Windows.Forms.Label()
        Me.Lbl_nm0022 = New System.Windows.Forms.Label()
        Me.Pnl_kt0000 = New System.Windows.Forms.Panel()
        Me.Lbl_ky0000 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0063 = New System.Windows.Forms.Label()
        Me.Lbl_ky0005 = New System.Windows.Forms.Label()
        Me.Lbl_ky0006 = New System.Windows.Forms.Label()
        Me.Lbl_ky0004 = New System.Windows.Forms.Label()
        Me.Lbl_nm0062 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0061 = New System.Windows.Forms.Label()
        Me.Lbl_ky0002 = New System.Windows.Forms.Label()
        Me.Lbl_ky0003 = New System.Windows.Forms.Label()
        Me.Lbl_ky0001 = New System.Windows.Forms.Label()
        Me.Lbl_nm0060 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0071 = New System.Windows.Forms.Label()
        Me.Lbl_ky0017 = New System.Windows.Forms.Label()
        Me.Lbl_ky0018 = New System.Windows.Forms.Label()
        Me.Lbl_ky0016 = New System.Windows.Forms.Label()
        Me.Lbl_nm0070 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0069 = New System.Windows.Forms.Label()
        Me.Lbl_ky0014 = New System.Windows.Forms.Label()
        Me.Lbl_ky0015 = New System.Windows.Forms.Label()
        Me.Lbl_ky0013 = New System.Windows.Forms.Label()
        Me.Lbl_nm0068 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0067 = New System.Windows.Forms.Label()
        Me.Lbl_ky0011 = New System.Windows.Forms.Label()
        Me.Lbl_ky0010 = New System.Windows.Forms.Label()
        Me.Lbl_ky0012 = New System.Windows.Forms.Label()
        Me.Lbl_nm0066 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0065 = New System.Windows.Forms.Label()
        Me.Lbl_ky0008 = New System.Windows.Forms.Label()
        Me.Lbl_ky0007 = New System.Windows.Forms.Label()
        Me.Lbl_ky0009 = New System.Windows.Forms.Label()
        Me.Lbl_nm0064 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Lbl_gm0020 = New System.Windows.Forms.Label()
        Me.Pnl_gm0001 = New System.Windows.Forms.Panel()
        Me.Btn_gm007 = New System.Windows.Forms.Button()
        Me.Btn_gm006 = New System.Windows.Forms.Button()
        Me.Btn_gm005 = New System.Windows.Forms.Button()
        Me.Btn_gm004 = New System.Windows.Forms.Button()
        Me.Cmb_gm001 = New System.Windows.Forms.ComboBox()
        Me.Tab_P012 = New System.Windows.Forms.TabPage()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Lbl_gmKnt0002 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0011 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel140 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0064 = New System.Windows.Forms.Label()
        Me.Lbl_nm0048 = New System.Windows.Forms.Label()
        Me.Lbl_gm0063 = New System.Windows.Forms.Label()
        Me.Lbl_gm0065 = New System.Windows.Forms.Label()
        Me.Panel145 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0067 = New System.Windows.Forms.Label()
        Me.Lbl_gm0066 = New System.Windows.Forms.Label()
        Me.Lbl_nm0047 = New System.Windows.Forms.Label()
        Me.Lbl_gm0068 = New System.Windows.Forms.Label()
        Me.Pnl_gm0010 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0023 = New System.Windows.Forms.Label()
        Me.Lbl_nm0046 = New System.Windows.Forms.Label()
        Me.Lbl_gm0022 = New System.Windows.Forms.Label()
        Me.Lbl_gm0024 = New System.Windows.Forms.Label()
        Me.Panel120 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0061 = New System.Windows.Forms.Label()
        Me.Lbl_gm0060 = New System.Windows.Forms.Label()
        Me.Lbl_nm0045 = New System.Windows.Forms.Label()
        Me.Lbl_gm0062 = New System.Windows.Forms.Label()
        Me.Lbl_gm0021 = New System.Windows.Forms.Label()
        Me.Pnl_gm0002 = New System.Windows.Forms.Panel()
        Me.Btn_gm011 = New System.Windows.Forms.Button()
        Me.Btn_gm010 = New System.Windows.Forms.Button()
        Me.Btn_gm009 = New System.Windows.Forms.Button()
        Me.Btn_gm008 = New System.Windows.Forms.Button()
        Me.Cmb_gm002 = New System.Windows.Forms.ComboBox()
        Me.Tab_P013 = New System.Windows.Forms.TabPage()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Lbl_gmKnt0003 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0054 = New System.Windows.Forms.Label()
        Me.Lbl_nm0053 = New System.Windows.Forms.Label()
        Me.Lbl_nm0055 = New System.Windows.Forms.Label()
        Me.Lbl_gm0030 = New System.Windows.Forms.Label()
        Me.Lbl_gm0031 = New System.Windows.Forms.Label()
        Me.Lbl_gm0029 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0051 = New System.Windows.Forms.Label()
        Me.Lbl_nm0050 = New System.Windows.Forms.Label()
        Me.Lbl_nm0052 = New System.Windows.Forms.Label()
        Me.Lbl_gm0027 = New System.Windows.Forms.Label()
        Me.Lbl_gm0028 = New System.Windows.Forms.Label()
        Me.Lbl_gm0026 = New System.Windows.Forms.Label()
        Me.Lbl_gm0025 = New System.Windows.Forms.Label()
        Me.Pnl_gm0003 = New System.Windows.Forms.Panel()
        Me.Btn_gm015 = New System.Windows.Forms.Button()
        Me.Btn_gm014 = New System.Windows.Forms.Button()
        Me.Btn_gm013 = New System.Windows.Forms.Button()
        Me.Btn_gm012 = New System.Windows.Forms.Button()
        Me.Cmb_gm003 = New System.Windows.Forms.ComboBox()
        Me.Tab_P014 = New System.Windows.Forms.TabPage()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Btn_gm039 = New System.Windows.Forms.Button()
        Me.Btn_gm038 = New System.Windows.Forms.Button()
        Me.Btn_gm037 = New System.Windows.Forms.Button()
        Me.Btn_gm036 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt0004 = New System.Windows.Forms.Label()
        Me.Pnl_hk_base = New System.Windows.Forms.Panel()
        Me.Pnl_hk0002 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Lbl_gm0049 = New System.Windows.Forms.Label()
        Me.Lbl_gm0050 = New System.Windows.Forms.Label()
        Me.Lbl_gm0048 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Lbl_gm0046 = New System.Windows.Forms.Label()
        Me.Lbl_gm0047 = New System.Windows.Forms.Label()
        Me.Lbl_gm0045 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Pnl_hk0001 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0043 = New System.Windows.Forms.Label()
        Me.Lbl_gm0044 = New System.Windows.Forms.Label()
        Me.Lbl_gm0042 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Lbl_gm0053 = New System.Windows.Forms.Label()
        Me.Lbl_gm0052 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0040 = New System.Windows.Forms.Label()
        Me.Lbl_gm0041 = New System.Windows.Forms.Label()
        Me.Lbl_gm0039 = New System.Windows.Forms.Label()
        Me.Pnl_hk0000 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Lbl_gm0051 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Pnl_hk0004 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0036 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Lbl_gm0037 = New System.Windows.Forms.Label()
        Me.Lbl_gm0038 = New System.Windows.Forms.Label()
        Me.Pnl_hk0003 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0033 = New System.Windows.Forms.Label()
        Me.Lbl_gm0035 = New System.Windows.Forms.Label()
        Me.Lbl_gm0034 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Cmb_hk000 = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Lbl_gm0032 = New System.Windows.Forms.Label()
        Me.Pnl_gm0004 = New System.Windows.Forms.Panel()
        Me.Btn_gm019 = New System.Windows.Forms.Button()
        Me.Btn_gm018 = New System.Windows.Forms.Button()
        Me.Btn_gm017 = New System.Windows.Forms.Button()
        Me.Btn_gm016 = New System.Windows.Forms.Button()
        Me.Cmb_gm004 = New System.Windows.Forms.ComboBox()
        Me.Tab_P015 = New System.Windows.Forms.TabPage()
        Me.Panel188 = New System.Windows.Forms.Panel()
        Me.Btn_gm035 = New System.Windows.Forms.Button()
        Me.Btn_gm034 = New System.Windows.Forms.Button()
        Me.Btn_gm033 = New System.Windows.Forms.Button()
        Me.Btn_gm032 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt0005 = New System.Windows.Forms.Label()
        Me.Panel189 = New System.Windows.Forms.Panel()
        Me.Panel190 = New System.Windows.Forms.Panel()
        Me.Lbl_nm0081 = New System.Windows.Forms.Label()
        Me.Lbl_gm0073 = New System.Windows.Forms.Label()
        Me.Lbl_gm0074 = New System.Windows.Forms.Label()
        Me.Lbl_gm0072 = New System.Windows.Forms.Label()
        Me.Lbl_nm0080 = New System.Windows.Forms.Label()
        Me.Lbl_gm0071 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Lbl_gm0070 = New System.Windows.Forms.Label()
        Me.Pnl_gm0005 = New System.Windows.Forms.Panel()
        Me.Btn_gm031 = New System.Windows.Forms.Button()
        Me.Btn_gm030 = New System.Windows.Forms.Button()
        Me.Btn_gm029 = New System.Windows.Forms.Button()
        Me.Btn_gm028 = New System.Windows.Forms.Button()
        Me.Cmb_gm005 = New System.Windows.Forms.ComboBox()
        Me.GridofRsltPst00 = New Wellerex.AEC_GRID()
        Me.GridofRslt00 = New Wellerex.AEC_GRID()
        Me.Tab_Rslt.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P010.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pnl_ys000.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Pnl_gm0000.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Tab_P011.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Pnl_kt_base.SuspendLayout()
        Me.Pnl_kt0002.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Pnl_kt0001.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Pnl_kt0000.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Pnl_gm0001.SuspendLayout()
        Me.Tab_P012.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Pnl_gm0011.SuspendLayout()
        Me.Panel140.SuspendLayout()
        Me.Panel145.SuspendLayout()
        Me.Pnl_gm0010.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Pnl_gm0002.SuspendLayout()
        Me.Tab_P013.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Pnl_gm0003.SuspendLayout()
        Me.Tab_P014.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Pnl_hk_base.SuspendLayout()
        Me.Pnl_hk0002.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Pnl_hk0001.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Pnl_hk0000.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Pnl_hk0004.SuspendLayout()
        Me.Pnl_hk0003.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Pnl_gm0004.SuspendLayout()
        Me.Tab_P015.SuspendLayout()
        Me.Panel188.SuspendLayout()
        Me.Panel189.SuspendLayout()
        Me.Panel190.SuspendLayout()
        Me.Pnl_gm0005.SuspendLayout()
        CType(Me.GridofRsltPst00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRslt00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_Rslt
        '
        Me.Tab_Rslt.Controls.Add(Me.Tab_P000)
        Me.Tab_Rslt.ItemSize = New System.Drawing.Size(170, 24)
        Me.Tab_Rslt.Location = New System.Drawing.Point(1, 2)
        Me.Tab_Rslt.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_Rslt.Name = "Tab_Rslt"
        Me.Tab_Rslt.SelectedIndex = 0
        Me.Tab_Rslt.Size = New System.Drawing.Size(831, 598)
        Me.Tab_Rslt.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_Rslt.TabIndex = 0
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Tab_C000)
        Me.Tab_P000.Controls.Add(Me.GridofRslt00)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P000.Size = New System.Drawing.Size(823, 566)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "法線平行方向1"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P010)
        Me.Tab_C000.Controls.Add(Me.Tab_P011)
        Me.Tab_C000.Controls.Add(Me.Tab_P012)
        Me.Tab_C000.Controls.Add(Me.Tab_P013)
        Me.Tab_C000.Controls.Add(Me.Tab_P014)
        Me.Tab_C000.Controls.Add(Me.Tab_P015)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(131, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(9, 209)
        Me.Tab_C000.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(805, 346)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 1
        '
        'Tab_P010
        '
        Me.Tab_P010.Controls.Add(Me.Panel9)
        Me.Tab_P010.Controls.Add(Me.Panel4)
        Me.Tab_P010.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P010.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Name = "Tab_P010"
        Me.Tab_P010.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P010.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P010.TabIndex = 0
        Me.Tab_P010.Text = "応力・支持力"
        Me.Tab_P010.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Btn_gm023)
        Me.Panel9.Controls.Add(Me.Btn_gm022)
        Me.Panel9.Controls.Add(Me.Btn_gm021)
        Me.Panel9.Controls.Add(Me.Btn_gm020)
        Me.Panel9.Controls.Add(Me.Lbl_gmKnt0000)
        Me.Panel9.Location = New System.Drawing.Point(122, 275)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(272, 30)
        Me.Panel9.TabIndex = 5
        '
        'Btn_gm023
        '
        Me.Btn_gm023.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm023.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm023.Name = "Btn_gm023"
        Me.Btn_gm023.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm023.TabIndex = 12
        Me.Btn_gm023.Text = ">>"
        Me.Btn_gm023.UseVisualStyleBackColor = True
        '
        'Btn_gm022
        '
        Me.Btn_gm022.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm022.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm022.Name = "Btn_gm022"
        Me.Btn_gm022.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm022.TabIndex = 11
        Me.Btn_gm022.Text = ">"
        Me.Btn_gm022.UseVisualStyleBackColor = True
        '
        'Btn_gm021
        '
        Me.Btn_gm021.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm021.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm021.Name = "Btn_gm021"
        Me.Btn_gm021.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm021.TabIndex = 10
        Me.Btn_gm021.Text = "<"
        Me.Btn_gm021.UseVisualStyleBackColor = True
        '
        'Btn_gm020
        '
        Me.Btn_gm020.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm020.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm020.Name = "Btn_gm020"
        Me.Btn_gm020.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm020.TabIndex = 9
        Me.Btn_gm020.Text = "<<"
        Me.Btn_gm020.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0000
        '
        Me.Lbl_gmKnt0000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0000.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0000.Name = "Lbl_gmKnt0000"
        Me.Lbl_gmKnt0000.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0000.TabIndex = 6
        Me.Lbl_gmKnt0000.Text = "14/14"
        Me.Lbl_gmKnt0000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Pnl_ys000)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.Lbl_gm0006)
        Me.Panel4.Controls.Add(Me.Lbl_gm0001)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Lbl_gm0000)
        Me.Panel4.Controls.Add(Me.Pnl_gm0000)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Location = New System.Drawing.Point(122, 8)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(553, 259)
        Me.Panel4.TabIndex = 4
        '
        'Pnl_ys000
        '
        Me.Pnl_ys000.Controls.Add(Me.Label74)
        Me.Pnl_ys000.Controls.Add(Me.Panel18)
        Me.Pnl_ys000.Controls.Add(Me.Label87)
        Me.Pnl_ys000.Controls.Add(Me.Panel15)
        Me.Pnl_ys000.Controls.Add(Me.Label88)
        Me.Pnl_ys000.Location = New System.Drawing.Point(4, 195)
        Me.Pnl_ys000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_ys000.Name = "Pnl_ys000"
        Me.Pnl_ys000.Size = New System.Drawing.Size(577, 56)
        Me.Pnl_ys000.TabIndex = 17
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(0, 0)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(165, 45)
        Me.Label74.TabIndex = 12
        Me.Label74.Text = "溶接の検討"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Lbl_gm0018)
        Me.Panel18.Controls.Add(Me.Lbl_gm0014)
        Me.Panel18.Controls.Add(Me.Lbl_gm0015)
        Me.Panel18.Controls.Add(Me.Lbl_gm0013)
        Me.Panel18.Location = New System.Drawing.Point(252, 22)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(293, 23)
        Me.Panel18.TabIndex = 16
        '
        'Lbl_gm0018
        '
        Me.Lbl_gm0018.AutoSize = True
        Me.Lbl_gm0018.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_gm0018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0018.Name = "Lbl_gm0018"
        Me.Lbl_gm0018.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_gm0018.TabIndex = 8
        Me.Lbl_gm0018.Text = "(mm)"
        '
        'Lbl_gm0014
        '
        Me.Lbl_gm0014.AutoSize = True
        Me.Lbl_gm0014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0014.Location = New System.Drawing.Point(131, 2)
        Me.Lbl_gm0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0014.Name = "Lbl_gm0014"
        Me.Lbl_gm0014.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0014.TabIndex = 7
        Me.Lbl_gm0014.Text = "***.***"
        '
        'Lbl_gm0015
        '
        Me.Lbl_gm0015.AutoSize = True
        Me.Lbl_gm0015.Location = New System.Drawing.Point(92, 2)
        Me.Lbl_gm0015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0015.Name = "Lbl_gm0015"
        Me.Lbl_gm0015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0015.TabIndex = 6
        Me.Lbl_gm0015.Text = "≦"
        '
        'Lbl_gm0013
        '
        Me.Lbl_gm0013.AutoSize = True
        Me.Lbl_gm0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0013.Location = New System.Drawing.Point(20, 2)
        Me.Lbl_gm0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0013.Name = "Lbl_gm0013"
        Me.Lbl_gm0013.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0013.TabIndex = 5
        Me.Lbl_gm0013.Text = "***.***"
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Location = New System.Drawing.Point(164, 0)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(89, 23)
        Me.Label87.TabIndex = 13
        Me.Label87.Text = "上部"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Lbl_gm0017)
        Me.Panel15.Controls.Add(Me.Lbl_gm0011)
        Me.Panel15.Controls.Add(Me.Lbl_gm0012)
        Me.Panel15.Controls.Add(Me.Lbl_gm0010)
        Me.Panel15.Location = New System.Drawing.Point(252, 0)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(293, 23)
        Me.Panel15.TabIndex = 15
        '
        'Lbl_gm0017
        '
        Me.Lbl_gm0017.AutoSize = True
        Me.Lbl_gm0017.Location = New System.Drawing.Point(217, 4)
        Me.Lbl_gm0017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0017.Name = "Lbl_gm0017"
        Me.Lbl_gm0017.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_gm0017.TabIndex = 8
        Me.Lbl_gm0017.Text = "(mm)"
        '
        'Lbl_gm0011
        '
        Me.Lbl_gm0011.AutoSize = True
        Me.Lbl_gm0011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0011.Location = New System.Drawing.Point(131, 2)
        Me.Lbl_gm0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0011.Name = "Lbl_gm0011"
        Me.Lbl_gm0011.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0011.TabIndex = 7
        Me.Lbl_gm0011.Text = "***.***"
        '
        'Lbl_gm0012
        '
        Me.Lbl_gm0012.AutoSize = True
        Me.Lbl_gm0012.Location = New System.Drawing.Point(92, 2)
        Me.Lbl_gm0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0012.Name = "Lbl_gm0012"
        Me.Lbl_gm0012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0012.TabIndex = 6
        Me.Lbl_gm0012.Text = "≦"
        '
        'Lbl_gm0010
        '
        Me.Lbl_gm0010.AutoSize = True
        Me.Lbl_gm0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0010.Location = New System.Drawing.Point(20, 2)
        Me.Lbl_gm0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0010.Name = "Lbl_gm0010"
        Me.Lbl_gm0010.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0010.TabIndex = 5
        Me.Lbl_gm0010.Text = "***.***"
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Location = New System.Drawing.Point(164, 22)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(89, 23)
        Me.Label88.TabIndex = 14
        Me.Label88.Text = "下部"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Lbl_gm0016)
        Me.Panel5.Controls.Add(Me.Lbl_gm0008)
        Me.Panel5.Controls.Add(Me.Lbl_gm0009)
        Me.Panel5.Controls.Add(Me.Lbl_gm0007)
        Me.Panel5.Location = New System.Drawing.Point(256, 150)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(293, 46)
        Me.Panel5.TabIndex = 11
        '
        'Lbl_gm0016
        '
        Me.Lbl_gm0016.AutoSize = True
        Me.Lbl_gm0016.Location = New System.Drawing.Point(223, 26)
        Me.Lbl_gm0016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0016.Name = "Lbl_gm0016"
        Me.Lbl_gm0016.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_gm0016.TabIndex = 8
        Me.Lbl_gm0016.Text = "(kN)"
        '
        'Lbl_gm0008
        '
        Me.Lbl_gm0008.AutoSize = True
        Me.Lbl_gm0008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0008.Location = New System.Drawing.Point(92, 26)
        Me.Lbl_gm0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0008.Name = "Lbl_gm0008"
        Me.Lbl_gm0008.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_gm0008.TabIndex = 7
        Me.Lbl_gm0008.Text = "R = ****.***"
        '
        'Lbl_gm0009
        '
        Me.Lbl_gm0009.AutoSize = True
        Me.Lbl_gm0009.Location = New System.Drawing.Point(20, 26)
        Me.Lbl_gm0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0009.Name = "Lbl_gm0009"
        Me.Lbl_gm0009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0009.TabIndex = 6
        Me.Lbl_gm0009.Text = "≦"
        '
        'Lbl_gm0007
        '
        Me.Lbl_gm0007.AutoSize = True
        Me.Lbl_gm0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0007.Location = New System.Drawing.Point(20, 5)
        Me.Lbl_gm0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0007.Name = "Lbl_gm0007"
        Me.Lbl_gm0007.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm0007.TabIndex = 5
        Me.Lbl_gm0007.Text = "Ra = ****.***"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Lbl_nm0001)
        Me.Panel2.Controls.Add(Me.Lbl_gm0003)
        Me.Panel2.Controls.Add(Me.Lbl_gm0004)
        Me.Panel2.Controls.Add(Me.Lbl_gm0002)
        Me.Panel2.Controls.Add(Me.Lbl_nm0000)
        Me.Panel2.Location = New System.Drawing.Point(256, 60)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(293, 46)
        Me.Panel2.TabIndex = 10
        '
        'Lbl_nm0001
        '
        Me.Lbl_nm0001.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0001.Location = New System.Drawing.Point(242, 9)
        Me.Lbl_nm0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0001.Name = "Lbl_nm0001"
        Me.Lbl_nm0001.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0001.TabIndex = 7
        Me.Lbl_nm0001.Text = "2"
        '
        'Lbl_gm0003
        '
        Me.Lbl_gm0003.AutoSize = True
        Me.Lbl_gm0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0003.Location = New System.Drawing.Point(131, 16)
        Me.Lbl_gm0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0003.Name = "Lbl_gm0003"
        Me.Lbl_gm0003.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0003.TabIndex = 7
        Me.Lbl_gm0003.Text = "***.***"
        '
        'Lbl_gm0004
        '
        Me.Lbl_gm0004.AutoSize = True
        Me.Lbl_gm0004.Location = New System.Drawing.Point(92, 16)
        Me.Lbl_gm0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0004.Name = "Lbl_gm0004"
        Me.Lbl_gm0004.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0004.TabIndex = 6
        Me.Lbl_gm0004.Text = "≦"
        '
        'Lbl_gm0002
        '
        Me.Lbl_gm0002.AutoSize = True
        Me.Lbl_gm0002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0002.Location = New System.Drawing.Point(20, 16)
        Me.Lbl_gm0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0002.Name = "Lbl_gm0002"
        Me.Lbl_gm0002.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0002.TabIndex = 5
        Me.Lbl_gm0002.Text = "***.***"
        '
        'Lbl_nm0000
        '
        Me.Lbl_nm0000.AutoSize = True
        Me.Lbl_nm0000.Location = New System.Drawing.Point(197, 14)
        Me.Lbl_nm0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0000.Name = "Lbl_nm0000"
        Me.Lbl_nm0000.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0000.TabIndex = 9
        Me.Lbl_nm0000.Text = "(N/mm )"
        '
        'Lbl_gm0006
        '
        Me.Lbl_gm0006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0006.Location = New System.Drawing.Point(168, 150)
        Me.Lbl_gm0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0006.Name = "Lbl_gm0006"
        Me.Lbl_gm0006.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm0006.TabIndex = 9
        Me.Lbl_gm0006.Text = "押し込み"
        Me.Lbl_gm0006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0001
        '
        Me.Lbl_gm0001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0001.Location = New System.Drawing.Point(168, 60)
        Me.Lbl_gm0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0001.Name = "Lbl_gm0001"
        Me.Lbl_gm0001.Size = New System.Drawing.Size(89, 46)
        Me.Lbl_gm0001.TabIndex = 8
        Me.Lbl_gm0001.Text = "圧縮"
        Me.Lbl_gm0001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(4, 150)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 46)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "支持力"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(4, 105)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 46)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "変位量"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(4, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 46)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "応力度"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0000
        '
        Me.Lbl_gm0000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0000.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0000.Name = "Lbl_gm0000"
        Me.Lbl_gm0000.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm0000.TabIndex = 4
        Me.Lbl_gm0000.Text = "Label1"
        Me.Lbl_gm0000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0000
        '
        Me.Pnl_gm0000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0000.Controls.Add(Me.Btn_gm003)
        Me.Pnl_gm0000.Controls.Add(Me.Btn_gm002)
        Me.Pnl_gm0000.Controls.Add(Me.Btn_gm001)
        Me.Pnl_gm0000.Controls.Add(Me.Btn_gm000)
        Me.Pnl_gm0000.Controls.Add(Me.Cmb_gm000)
        Me.Pnl_gm0000.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0000.Name = "Pnl_gm0000"
        Me.Pnl_gm0000.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm0000.TabIndex = 0
        '
        'Btn_gm003
        '
        Me.Btn_gm003.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm003.Name = "Btn_gm003"
        Me.Btn_gm003.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm003.TabIndex = 8
        Me.Btn_gm003.Text = ">>"
        Me.Btn_gm003.UseVisualStyleBackColor = True
        '
        'Btn_gm002
        '
        Me.Btn_gm002.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm002.Name = "Btn_gm002"
        Me.Btn_gm002.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm002.TabIndex = 7
        Me.Btn_gm002.Text = ">"
        Me.Btn_gm002.UseVisualStyleBackColor = True
        '
        'Btn_gm001
        '
        Me.Btn_gm001.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm001.Name = "Btn_gm001"
        Me.Btn_gm001.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm001.TabIndex = 6
        Me.Btn_gm001.Text = "<"
        Me.Btn_gm001.UseVisualStyleBackColor = True
        '
        'Btn_gm000
        '
        Me.Btn_gm000.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm000.Name = "Btn_gm000"
        Me.Btn_gm000.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm000.TabIndex = 5
        Me.Btn_gm000.Text = "<<"
        Me.Btn_gm000.UseVisualStyleBackColor = True
        '
        'Cmb_gm000
        '
        Me.Cmb_gm000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm000.FormattingEnabled = True
        Me.Cmb_gm000.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm000.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm000.Name = "Cmb_gm000"
        Me.Cmb_gm000.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm000.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Lbl_gm0005)
        Me.Panel3.Location = New System.Drawing.Point(168, 105)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(381, 46)
        Me.Panel3.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(305, 16)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "(mm)"
        '
        'Lbl_gm0005
        '
        Me.Lbl_gm0005.AutoSize = True
        Me.Lbl_gm0005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0005.Location = New System.Drawing.Point(161, 16)
        Me.Lbl_gm0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0005.Name = "Lbl_gm0005"
        Me.Lbl_gm0005.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0005.TabIndex = 5
        Me.Lbl_gm0005.Text = "***.***"
        '
        'Tab_P011
        '
        Me.Tab_P011.Controls.Add(Me.Panel29)
        Me.Tab_P011.Controls.Add(Me.Pnl_kt_base)
        Me.Tab_P011.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P011.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P011.Name = "Tab_P011"
        Me.Tab_P011.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P011.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P011.TabIndex = 1
        Me.Tab_P011.Text = "杭頭部"
        Me.Tab_P011.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Btn_gm027)
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Btn_gm026)
        Me.Panel29.Controls.Add(Me.Btn_gm025)
        Me.Panel29.Controls.Add(Me.Btn_gm024)
        Me.Panel29.Controls.Add(Me.Lbl_gmKnt0001)
        Me.Panel29.Location = New System.Drawing.Point(122, 275)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(272, 30)
        Me.Panel29.TabIndex = 6
        '
        'Btn_gm027
        '
        Me.Btn_gm027.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm027.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm027.Name = "Btn_gm027"
        Me.Btn_gm027.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm027.TabIndex = 12
        Me.Btn_gm027.Text = ">>"
        Me.Btn_gm027.UseVisualStyleBackColor = True
        '
        'Btn_gm026
        '
        Me.Btn_gm026.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm026.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm026.Name = "Btn_gm026"
        Me.Btn_gm026.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm026.TabIndex = 11
        Me.Btn_gm026.Text = ">"
        Me.Btn_gm026.UseVisualStyleBackColor = True
        '
        'Btn_gm025
        '
        Me.Btn_gm025.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm025.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm025.Name = "Btn_gm025"
        Me.Btn_gm025.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm025.TabIndex = 10
        Me.Btn_gm025.Text = "<"
        Me.Btn_gm025.UseVisualStyleBackColor = True
        '
        'Btn_gm024
        '
        Me.Btn_gm024.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm024.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm024.Name = "Btn_gm024"
        Me.Btn_gm024.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm024.TabIndex = 9
        Me.Btn_gm024.Text = "<<"
        Me.Btn_gm024.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0001
        '
        Me.Lbl_gmKnt0001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0001.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0001.Name = "Lbl_gmKnt0001"
        Me.Lbl_gmKnt0001.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0001.TabIndex = 6
        Me.Lbl_gmKnt0001.Text = "14/14"
        Me.Lbl_gmKnt0001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_kt_base
        '
        Me.Pnl_kt_base.Controls.Add(Me.Pnl_kt0002)
        Me.Pnl_kt_base.Controls.Add(Me.Pnl_kt0001)
        Me.Pnl_kt_base.Controls.Add(Me.Pnl_kt0000)
        Me.Pnl_kt_base.Controls.Add(Me.Lbl_gm0020)
        Me.Pnl_kt_base.Controls.Add(Me.Pnl_gm0001)
        Me.Pnl_kt_base.Location = New System.Drawing.Point(122, 8)
        Me.Pnl_kt_base.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt_base.Name = "Pnl_kt_base"
        Me.Pnl_kt_base.Size = New System.Drawing.Size(651, 265)
        Me.Pnl_kt_base.TabIndex = 5
        '
        'Pnl_kt0002
        '
        Me.Pnl_kt0002.Controls.Add(Me.Label27)
        Me.Pnl_kt0002.Controls.Add(Me.Panel27)
        Me.Pnl_kt0002.Controls.Add(Me.Label24)
        Me.Pnl_kt0002.Controls.Add(Me.Label86)
        Me.Pnl_kt0002.Controls.Add(Me.Panel7)
        Me.Pnl_kt0002.Controls.Add(Me.Panel26)
        Me.Pnl_kt0002.Controls.Add(Me.Label29)
        Me.Pnl_kt0002.Controls.Add(Me.Label81)
        Me.Pnl_kt0002.Controls.Add(Me.Panel10)
        Me.Pnl_kt0002.Controls.Add(Me.Panel8)
        Me.Pnl_kt0002.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_kt0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt0002.Name = "Pnl_kt0002"
        Me.Pnl_kt0002.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt0002.TabIndex = 19
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(273, 23)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "押し抜きせん断に関する照査"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Lbl_gH0013)
        Me.Panel27.Controls.Add(Me.Lbl_gH0012)
        Me.Panel27.Controls.Add(Me.Lbl_gH0014)
        Me.Panel27.Controls.Add(Me.Lbl_nm0044)
        Me.Panel27.Location = New System.Drawing.Point(0, 154)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(545, 23)
        Me.Panel27.TabIndex = 18
        '
        'Lbl_gH0013
        '
        Me.Lbl_gH0013.AutoSize = True
        Me.Lbl_gH0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0013.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0013.Name = "Lbl_gH0013"
        Me.Lbl_gH0013.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0013.TabIndex = 8
        Me.Lbl_gH0013.Text = "1.000"
        '
        'Lbl_gH0012
        '
        Me.Lbl_gH0012.AutoSize = True
        Me.Lbl_gH0012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0012.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0012.Name = "Lbl_gH0012"
        Me.Lbl_gH0012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0012.TabIndex = 7
        Me.Lbl_gH0012.Text = "01.000"
        '
        'Lbl_gH0014
        '
        Me.Lbl_gH0014.AutoSize = True
        Me.Lbl_gH0014.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0014.Name = "Lbl_gH0014"
        Me.Lbl_gH0014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0014.TabIndex = 6
        Me.Lbl_gH0014.Text = "≦"
        '
        'Lbl_nm0044
        '
        Me.Lbl_nm0044.AutoSize = True
        Me.Lbl_nm0044.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm0044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0044.Name = "Lbl_nm0044"
        Me.Lbl_nm0044.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm0044.TabIndex = 5
        Me.Lbl_nm0044.Text = "γi・Sd・Vud ="
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(0, 44)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(545, 23)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "軸方向力に対する照査"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(0, 132)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(545, 23)
        Me.Label86.TabIndex = 17
        Me.Label86.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Lbl_gH0001)
        Me.Panel7.Controls.Add(Me.Lbl_gH0000)
        Me.Panel7.Controls.Add(Me.Lbl_gH0002)
        Me.Panel7.Controls.Add(Me.Lbl_nm0040)
        Me.Panel7.Location = New System.Drawing.Point(0, 22)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(273, 23)
        Me.Panel7.TabIndex = 11
        '
        'Lbl_gH0001
        '
        Me.Lbl_gH0001.AutoSize = True
        Me.Lbl_gH0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0001.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0001.Name = "Lbl_gH0001"
        Me.Lbl_gH0001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0001.TabIndex = 8
        Me.Lbl_gH0001.Text = "1.000"
        '
        'Lbl_gH0000
        '
        Me.Lbl_gH0000.AutoSize = True
        Me.Lbl_gH0000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0000.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0000.Name = "Lbl_gH0000"
        Me.Lbl_gH0000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0000.TabIndex = 7
        Me.Lbl_gH0000.Text = "01.000"
        '
        'Lbl_gH0002
        '
        Me.Lbl_gH0002.AutoSize = True
        Me.Lbl_gH0002.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0002.Name = "Lbl_gH0002"
        Me.Lbl_gH0002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0002.TabIndex = 6
        Me.Lbl_gH0002.Text = "≦"
        '
        'Lbl_nm0040
        '
        Me.Lbl_nm0040.AutoSize = True
        Me.Lbl_nm0040.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm0040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0040.Name = "Lbl_nm0040"
        Me.Lbl_nm0040.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0040.TabIndex = 5
        Me.Lbl_nm0040.Text = "γi・Vd・Vpcd ="
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Lbl_gH0010)
        Me.Panel26.Controls.Add(Me.Lbl_gH0009)
        Me.Panel26.Controls.Add(Me.Lbl_gH0011)
        Me.Panel26.Controls.Add(Me.Lbl_nm0043)
        Me.Panel26.Location = New System.Drawing.Point(0, 110)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(545, 23)
        Me.Panel26.TabIndex = 16
        '
        'Lbl_gH0010
        '
        Me.Lbl_gH0010.AutoSize = True
        Me.Lbl_gH0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0010.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0010.Name = "Lbl_gH0010"
        Me.Lbl_gH0010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0010.TabIndex = 8
        Me.Lbl_gH0010.Text = "1.000"
        '
        'Lbl_gH0009
        '
        Me.Lbl_gH0009.AutoSize = True
        Me.Lbl_gH0009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0009.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0009.Name = "Lbl_gH0009"
        Me.Lbl_gH0009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0009.TabIndex = 7
        Me.Lbl_gH0009.Text = "01.000"
        '
        'Lbl_gH0011
        '
        Me.Lbl_gH0011.AutoSize = True
        Me.Lbl_gH0011.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0011.Name = "Lbl_gH0011"
        Me.Lbl_gH0011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0011.TabIndex = 6
        Me.Lbl_gH0011.Text = "≦"
        '
        'Lbl_nm0043
        '
        Me.Lbl_nm0043.AutoSize = True
        Me.Lbl_nm0043.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm0043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0043.Name = "Lbl_nm0043"
        Me.Lbl_nm0043.Size = New System.Drawing.Size(98, 15)
        Me.Lbl_nm0043.TabIndex = 5
        Me.Lbl_nm0043.Text = "γi・Md・Mud ="
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(272, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(273, 23)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "引き抜きせん断に関する照査"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(0, 88)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(545, 23)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "杭頭モーメントに対する照査"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Lbl_gH0004)
        Me.Panel10.Controls.Add(Me.Lbl_gH0003)
        Me.Panel10.Controls.Add(Me.Lbl_gH0005)
        Me.Panel10.Controls.Add(Me.Lbl_nm0041)
        Me.Panel10.Location = New System.Drawing.Point(272, 22)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(273, 23)
        Me.Panel10.TabIndex = 13
        '
        'Lbl_gH0004
        '
        Me.Lbl_gH0004.AutoSize = True
        Me.Lbl_gH0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0004.Location = New System.Drawing.Point(218, 4)
        Me.Lbl_gH0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0004.Name = "Lbl_gH0004"
        Me.Lbl_gH0004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0004.TabIndex = 8
        Me.Lbl_gH0004.Text = "1.000"
        '
        'Lbl_gH0003
        '
        Me.Lbl_gH0003.AutoSize = True
        Me.Lbl_gH0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0003.Location = New System.Drawing.Point(131, 4)
        Me.Lbl_gH0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0003.Name = "Lbl_gH0003"
        Me.Lbl_gH0003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0003.TabIndex = 7
        Me.Lbl_gH0003.Text = "01.000"
        '
        'Lbl_gH0005
        '
        Me.Lbl_gH0005.AutoSize = True
        Me.Lbl_gH0005.Location = New System.Drawing.Point(192, 4)
        Me.Lbl_gH0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0005.Name = "Lbl_gH0005"
        Me.Lbl_gH0005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0005.TabIndex = 6
        Me.Lbl_gH0005.Text = "≦"
        '
        'Lbl_nm0041
        '
        Me.Lbl_nm0041.AutoSize = True
        Me.Lbl_nm0041.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_nm0041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0041.Name = "Lbl_nm0041"
        Me.Lbl_nm0041.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0041.TabIndex = 5
        Me.Lbl_nm0041.Text = "γi・Vd・Vpcd ="
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Lbl_gH0007)
        Me.Panel8.Controls.Add(Me.Lbl_gH0006)
        Me.Panel8.Controls.Add(Me.Lbl_gH0008)
        Me.Panel8.Controls.Add(Me.Lbl_nm0042)
        Me.Panel8.Location = New System.Drawing.Point(0, 66)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(545, 23)
        Me.Panel8.TabIndex = 14
        '
        'Lbl_gH0007
        '
        Me.Lbl_gH0007.AutoSize = True
        Me.Lbl_gH0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0007.Location = New System.Drawing.Point(361, 4)
        Me.Lbl_gH0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0007.Name = "Lbl_gH0007"
        Me.Lbl_gH0007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gH0007.TabIndex = 8
        Me.Lbl_gH0007.Text = "1.000"
        '
        'Lbl_gH0006
        '
        Me.Lbl_gH0006.AutoSize = True
        Me.Lbl_gH0006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gH0006.Location = New System.Drawing.Point(269, 4)
        Me.Lbl_gH0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0006.Name = "Lbl_gH0006"
        Me.Lbl_gH0006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gH0006.TabIndex = 7
        Me.Lbl_gH0006.Text = "01.000"
        '
        'Lbl_gH0008
        '
        Me.Lbl_gH0008.AutoSize = True
        Me.Lbl_gH0008.Location = New System.Drawing.Point(331, 4)
        Me.Lbl_gH0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gH0008.Name = "Lbl_gH0008"
        Me.Lbl_gH0008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gH0008.TabIndex = 6
        Me.Lbl_gH0008.Text = "≦"
        '
        'Lbl_nm0042
        '
        Me.Lbl_nm0042.AutoSize = True
        Me.Lbl_nm0042.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_nm0042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0042.Name = "Lbl_nm0042"
        Me.Lbl_nm0042.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_nm0042.TabIndex = 5
        Me.Lbl_nm0042.Text = "γi・Pd・Pud ="
        '
        'Pnl_kt0001
        '
        Me.Pnl_kt0001.Controls.Add(Me.Panel134)
        Me.Pnl_kt0001.Controls.Add(Me.Panel39)
        Me.Pnl_kt0001.Controls.Add(Me.Label1)
        Me.Pnl_kt0001.Controls.Add(Me.Label10)
        Me.Pnl_kt0001.Controls.Add(Me.Label11)
        Me.Pnl_kt0001.Controls.Add(Me.Panel35)
        Me.Pnl_kt0001.Controls.Add(Me.Panel36)
        Me.Pnl_kt0001.Controls.Add(Me.Label107)
        Me.Pnl_kt0001.Controls.Add(Me.Label108)
        Me.Pnl_kt0001.Controls.Add(Me.Panel37)
        Me.Pnl_kt0001.Controls.Add(Me.Panel38)
        Me.Pnl_kt0001.Location = New System.Drawing.Point(575, 16)
        Me.Pnl_kt0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt0001.Name = "Pnl_kt0001"
        Me.Pnl_kt0001.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt0001.TabIndex = 20
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.Lbl_nm0029)
        Me.Panel134.Controls.Add(Me.Lbl_nm0028)
        Me.Panel134.Controls.Add(Me.Lbl_nm0027)
        Me.Panel134.Controls.Add(Me.Lbl_gk0013)
        Me.Panel134.Controls.Add(Me.Lbl_gk0012)
        Me.Panel134.Controls.Add(Me.Lbl_gk0014)
        Me.Panel134.Controls.Add(Me.Lbl_nm0026)
        Me.Panel134.Location = New System.Drawing.Point(0, 126)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(273, 53)
        Me.Panel134.TabIndex = 22
        '
        'Lbl_nm0029
        '
        Me.Lbl_nm0029.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0029.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm0029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0029.Name = "Lbl_nm0029"
        Me.Lbl_nm0029.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0029.TabIndex = 16
        Me.Lbl_nm0029.Text = "2"
        '
        'Lbl_nm0028
        '
        Me.Lbl_nm0028.AutoSize = True
        Me.Lbl_nm0028.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm0028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0028.Name = "Lbl_nm0028"
        Me.Lbl_nm0028.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm0028.TabIndex = 15
        Me.Lbl_nm0028.Text = "(kN/m )"
        '
        'Lbl_nm0027
        '
        Me.Lbl_nm0027.AutoSize = True
        Me.Lbl_nm0027.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm0027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0027.Name = "Lbl_nm0027"
        Me.Lbl_nm0027.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm0027.TabIndex = 14
        Me.Lbl_nm0027.Text = "fpcd/γb ="
        '
        'Lbl_gk0013
        '
        Me.Lbl_gk0013.AutoSize = True
        Me.Lbl_gk0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0013.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0013.Name = "Lbl_gk0013"
        Me.Lbl_gk0013.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk0013.TabIndex = 13
        Me.Lbl_gk0013.Text = "****.***"
        '
        'Lbl_gk0012
        '
        Me.Lbl_gk0012.AutoSize = True
        Me.Lbl_gk0012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0012.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0012.Name = "Lbl_gk0012"
        Me.Lbl_gk0012.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0012.TabIndex = 12
        Me.Lbl_gk0012.Text = "01.000"
        '
        'Lbl_gk0014
        '
        Me.Lbl_gk0014.AutoSize = True
        Me.Lbl_gk0014.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0014.Name = "Lbl_gk0014"
        Me.Lbl_gk0014.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0014.TabIndex = 11
        Me.Lbl_gk0014.Text = "≦"
        '
        'Lbl_nm0026
        '
        Me.Lbl_nm0026.AutoSize = True
        Me.Lbl_nm0026.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm0026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0026.Name = "Lbl_nm0026"
        Me.Lbl_nm0026.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm0026.TabIndex = 10
        Me.Lbl_nm0026.Text = "τh+ ="
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Lbl_nm0033)
        Me.Panel39.Controls.Add(Me.Lbl_nm0031)
        Me.Panel39.Controls.Add(Me.Lbl_gk0016)
        Me.Panel39.Controls.Add(Me.Lbl_gk0015)
        Me.Panel39.Controls.Add(Me.Lbl_gk0017)
        Me.Panel39.Controls.Add(Me.Lbl_nm0030)
        Me.Panel39.Controls.Add(Me.Lbl_nm0032)
        Me.Panel39.Location = New System.Drawing.Point(272, 126)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(273, 53)
        Me.Panel39.TabIndex = 19
        '
        'Lbl_nm0033
        '
        Me.Lbl_nm0033.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0033.Location = New System.Drawing.Point(233, 26)
        Me.Lbl_nm0033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0033.Name = "Lbl_nm0033"
        Me.Lbl_nm0033.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0033.TabIndex = 10
        Me.Lbl_nm0033.Text = "2"
        '
        'Lbl_nm0031
        '
        Me.Lbl_nm0031.AutoSize = True
        Me.Lbl_nm0031.Location = New System.Drawing.Point(17, 31)
        Me.Lbl_nm0031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0031.Name = "Lbl_nm0031"
        Me.Lbl_nm0031.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_nm0031.TabIndex = 9
        Me.Lbl_nm0031.Text = "fpcd/γb ="
        '
        'Lbl_gk0016
        '
        Me.Lbl_gk0016.AutoSize = True
        Me.Lbl_gk0016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0016.Location = New System.Drawing.Point(107, 31)
        Me.Lbl_gk0016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0016.Name = "Lbl_gk0016"
        Me.Lbl_gk0016.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gk0016.TabIndex = 8
        Me.Lbl_gk0016.Text = "****.***"
        '
        'Lbl_gk0015
        '
        Me.Lbl_gk0015.AutoSize = True
        Me.Lbl_gk0015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0015.Location = New System.Drawing.Point(77, 10)
        Me.Lbl_gk0015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0015.Name = "Lbl_gk0015"
        Me.Lbl_gk0015.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0015.TabIndex = 7
        Me.Lbl_gk0015.Text = "01.000"
        '
        'Lbl_gk0017
        '
        Me.Lbl_gk0017.AutoSize = True
        Me.Lbl_gk0017.Location = New System.Drawing.Point(139, 11)
        Me.Lbl_gk0017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0017.Name = "Lbl_gk0017"
        Me.Lbl_gk0017.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0017.TabIndex = 6
        Me.Lbl_gk0017.Text = "≦"
        '
        'Lbl_nm0030
        '
        Me.Lbl_nm0030.AutoSize = True
        Me.Lbl_nm0030.Location = New System.Drawing.Point(17, 10)
        Me.Lbl_nm0030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0030.Name = "Lbl_nm0030"
        Me.Lbl_nm0030.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_nm0030.TabIndex = 5
        Me.Lbl_nm0030.Text = "τh- ="
        '
        'Lbl_nm0032
        '
        Me.Lbl_nm0032.AutoSize = True
        Me.Lbl_nm0032.Location = New System.Drawing.Point(192, 30)
        Me.Lbl_nm0032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0032.Name = "Lbl_nm0032"
        Me.Lbl_nm0032.Size = New System.Drawing.Size(58, 15)
        Me.Lbl_nm0032.TabIndex = 16
        Me.Lbl_nm0032.Text = "(kN/m )"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "押し抜きせん断に関する照査"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(0, 52)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(273, 23)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "軸方向力に対する照査"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(0, 104)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(545, 23)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Lbl_gk0001)
        Me.Panel35.Controls.Add(Me.Lbl_gk0000)
        Me.Panel35.Controls.Add(Me.Lbl_gk0002)
        Me.Panel35.Controls.Add(Me.Lbl_nm0020)
        Me.Panel35.Location = New System.Drawing.Point(0, 22)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(273, 31)
        Me.Panel35.TabIndex = 11
        '
        'Lbl_gk0001
        '
        Me.Lbl_gk0001.AutoSize = True
        Me.Lbl_gk0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0001.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0001.Name = "Lbl_gk0001"
        Me.Lbl_gk0001.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0001.TabIndex = 8
        Me.Lbl_gk0001.Text = "1.000"
        '
        'Lbl_gk0000
        '
        Me.Lbl_gk0000.AutoSize = True
        Me.Lbl_gk0000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0000.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0000.Name = "Lbl_gk0000"
        Me.Lbl_gk0000.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0000.TabIndex = 7
        Me.Lbl_gk0000.Text = "01.000"
        '
        'Lbl_gk0002
        '
        Me.Lbl_gk0002.AutoSize = True
        Me.Lbl_gk0002.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0002.Name = "Lbl_gk0002"
        Me.Lbl_gk0002.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0002.TabIndex = 6
        Me.Lbl_gk0002.Text = "≦"
        '
        'Lbl_nm0020
        '
        Me.Lbl_nm0020.AutoSize = True
        Me.Lbl_nm0020.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm0020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0020.Name = "Lbl_nm0020"
        Me.Lbl_nm0020.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0020.TabIndex = 5
        Me.Lbl_nm0020.Text = "γi・Vd・Vpcd ="
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Lbl_nm0025)
        Me.Panel36.Controls.Add(Me.Lbl_gk0010)
        Me.Panel36.Controls.Add(Me.Lbl_gk0009)
        Me.Panel36.Controls.Add(Me.Lbl_gk0011)
        Me.Panel36.Controls.Add(Me.Lbl_nm0024)
        Me.Panel36.Location = New System.Drawing.Point(272, 74)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(273, 31)
        Me.Panel36.TabIndex = 16
        '
        'Lbl_nm0025
        '
        Me.Lbl_nm0025.AutoSize = True
        Me.Lbl_nm0025.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm0025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0025.Name = "Lbl_nm0025"
        Me.Lbl_nm0025.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0025.TabIndex = 10
        Me.Lbl_nm0025.Text = "(m)"
        '
        'Lbl_gk0010
        '
        Me.Lbl_gk0010.AutoSize = True
        Me.Lbl_gk0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0010.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0010.Name = "Lbl_gk0010"
        Me.Lbl_gk0010.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0010.TabIndex = 8
        Me.Lbl_gk0010.Text = "1.000"
        '
        'Lbl_gk0009
        '
        Me.Lbl_gk0009.AutoSize = True
        Me.Lbl_gk0009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0009.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0009.Name = "Lbl_gk0009"
        Me.Lbl_gk0009.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0009.TabIndex = 7
        Me.Lbl_gk0009.Text = "01.000"
        '
        'Lbl_gk0011
        '
        Me.Lbl_gk0011.AutoSize = True
        Me.Lbl_gk0011.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0011.Name = "Lbl_gk0011"
        Me.Lbl_gk0011.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0011.TabIndex = 6
        Me.Lbl_gk0011.Text = "≦"
        '
        'Lbl_nm0024
        '
        Me.Lbl_nm0024.AutoSize = True
        Me.Lbl_nm0024.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm0024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0024.Name = "Lbl_nm0024"
        Me.Lbl_nm0024.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0024.TabIndex = 5
        Me.Lbl_nm0024.Text = "L ="
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(272, 0)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(273, 23)
        Me.Label107.TabIndex = 12
        Me.Label107.Text = "引き抜きせん断に関する照査"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(272, 52)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(273, 23)
        Me.Label108.TabIndex = 15
        Me.Label108.Text = "杭頭モーメントに対する照査"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Lbl_gk0004)
        Me.Panel37.Controls.Add(Me.Lbl_gk0003)
        Me.Panel37.Controls.Add(Me.Lbl_gk0005)
        Me.Panel37.Controls.Add(Me.Lbl_nm0021)
        Me.Panel37.Location = New System.Drawing.Point(272, 22)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(273, 31)
        Me.Panel37.TabIndex = 13
        '
        'Lbl_gk0004
        '
        Me.Lbl_gk0004.AutoSize = True
        Me.Lbl_gk0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0004.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_gk0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0004.Name = "Lbl_gk0004"
        Me.Lbl_gk0004.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0004.TabIndex = 8
        Me.Lbl_gk0004.Text = "1.000"
        '
        'Lbl_gk0003
        '
        Me.Lbl_gk0003.AutoSize = True
        Me.Lbl_gk0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0003.Location = New System.Drawing.Point(131, 9)
        Me.Lbl_gk0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0003.Name = "Lbl_gk0003"
        Me.Lbl_gk0003.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0003.TabIndex = 7
        Me.Lbl_gk0003.Text = "01.000"
        '
        'Lbl_gk0005
        '
        Me.Lbl_gk0005.AutoSize = True
        Me.Lbl_gk0005.Location = New System.Drawing.Point(192, 9)
        Me.Lbl_gk0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0005.Name = "Lbl_gk0005"
        Me.Lbl_gk0005.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0005.TabIndex = 6
        Me.Lbl_gk0005.Text = "≦"
        '
        'Lbl_nm0021
        '
        Me.Lbl_nm0021.AutoSize = True
        Me.Lbl_nm0021.Location = New System.Drawing.Point(4, 9)
        Me.Lbl_nm0021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0021.Name = "Lbl_nm0021"
        Me.Lbl_nm0021.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_nm0021.TabIndex = 5
        Me.Lbl_nm0021.Text = "γi・Vd・Vpcd ="
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Lbl_nm0023)
        Me.Panel38.Controls.Add(Me.Lbl_gk0007)
        Me.Panel38.Controls.Add(Me.Lbl_gk0006)
        Me.Panel38.Controls.Add(Me.Lbl_gk0008)
        Me.Panel38.Controls.Add(Me.Lbl_nm0022)
        Me.Panel38.Location = New System.Drawing.Point(0, 74)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(273, 31)
        Me.Panel38.TabIndex = 14
        '
        'Lbl_nm0023
        '
        Me.Lbl_nm0023.AutoSize = True
        Me.Lbl_nm0023.Location = New System.Drawing.Point(199, 9)
        Me.Lbl_nm0023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0023.Name = "Lbl_nm0023"
        Me.Lbl_nm0023.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0023.TabIndex = 9
        Me.Lbl_nm0023.Text = "(m)"
        '
        'Lbl_gk0007
        '
        Me.Lbl_gk0007.AutoSize = True
        Me.Lbl_gk0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0007.Location = New System.Drawing.Point(155, 9)
        Me.Lbl_gk0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0007.Name = "Lbl_gk0007"
        Me.Lbl_gk0007.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_gk0007.TabIndex = 8
        Me.Lbl_gk0007.Text = "1.000"
        '
        'Lbl_gk0006
        '
        Me.Lbl_gk0006.AutoSize = True
        Me.Lbl_gk0006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gk0006.Location = New System.Drawing.Point(63, 9)
        Me.Lbl_gk0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0006.Name = "Lbl_gk0006"
        Me.Lbl_gk0006.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_gk0006.TabIndex = 7
        Me.Lbl_gk0006.Text = "01.000"
        '
        'Lbl_gk0008
        '
        Me.Lbl_gk0008.AutoSize = True
        Me.Lbl_gk0008.Location = New System.Drawing.Point(124, 9)
        Me.Lbl_gk0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gk0008.Name = "Lbl_gk0008"
        Me.Lbl_gk0008.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gk0008.TabIndex = 6
        Me.Lbl_gk0008.Text = "≦"
        '
        'Lbl_nm0022
        '
        Me.Lbl_nm0022.AutoSize = True
        Me.Lbl_nm0022.Location = New System.Drawing.Point(16, 9)
        Me.Lbl_nm0022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0022.Name = "Lbl_nm0022"
        Me.Lbl_nm0022.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0022.TabIndex = 5
        Me.Lbl_nm0022.Text = "L ="
        '
        'Pnl_kt0000
        '
        Me.Pnl_kt0000.Controls.Add(Me.Lbl_ky0000)
        Me.Pnl_kt0000.Controls.Add(Me.Panel43)
        Me.Pnl_kt0000.Controls.Add(Me.Label162)
        Me.Pnl_kt0000.Controls.Add(Me.Panel45)
        Me.Pnl_kt0000.Controls.Add(Me.Label144)
        Me.Pnl_kt0000.Controls.Add(Me.Panel41)
        Me.Pnl_kt0000.Controls.Add(Me.Label135)
        Me.Pnl_kt0000.Controls.Add(Me.Label134)
        Me.Pnl_kt0000.Controls.Add(Me.Panel42)
        Me.Pnl_kt0000.Controls.Add(Me.Label149)
        Me.Pnl_kt0000.Controls.Add(Me.Panel44)
        Me.Pnl_kt0000.Controls.Add(Me.Label161)
        Me.Pnl_kt0000.Controls.Add(Me.Panel46)
        Me.Pnl_kt0000.Controls.Add(Me.Label160)
        Me.Pnl_kt0000.Location = New System.Drawing.Point(36, 238)
        Me.Pnl_kt0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_kt0000.Name = "Pnl_kt0000"
        Me.Pnl_kt0000.Size = New System.Drawing.Size(576, 192)
        Me.Pnl_kt0000.TabIndex = 21
        '
        'Lbl_ky0000
        '
        Me.Lbl_ky0000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky0000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky0000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0000.Name = "Lbl_ky0000"
        Me.Lbl_ky0000.Size = New System.Drawing.Size(155, 68)
        Me.Lbl_ky0000.TabIndex = 27
        Me.Lbl_ky0000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky0000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Lbl_nm0063)
        Me.Panel43.Controls.Add(Me.Lbl_ky0005)
        Me.Panel43.Controls.Add(Me.Lbl_ky0006)
        Me.Panel43.Controls.Add(Me.Lbl_ky0004)
        Me.Panel43.Controls.Add(Me.Lbl_nm0062)
        Me.Panel43.Location = New System.Drawing.Point(349, 22)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(196, 46)
        Me.Panel43.TabIndex = 26
        '
        'Lbl_nm0063
        '
        Me.Lbl_nm0063.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0063.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0063.Name = "Lbl_nm0063"
        Me.Lbl_nm0063.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0063.TabIndex = 10
        Me.Lbl_nm0063.Text = "2"
        '
        'Lbl_ky0005
        '
        Me.Lbl_ky0005.AutoSize = True
        Me.Lbl_ky0005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0005.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0005.Name = "Lbl_ky0005"
        Me.Lbl_ky0005.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0005.TabIndex = 9
        Me.Lbl_ky0005.Text = "τv = **.**"
        '
        'Lbl_ky0006
        '
        Me.Lbl_ky0006.AutoSize = True
        Me.Lbl_ky0006.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0006.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0006.Name = "Lbl_ky0006"
        Me.Lbl_ky0006.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0006.TabIndex = 6
        Me.Lbl_ky0006.Text = "≦"
        '
        'Lbl_ky0004
        '
        Me.Lbl_ky0004.AutoSize = True
        Me.Lbl_ky0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0004.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0004.Name = "Lbl_ky0004"
        Me.Lbl_ky0004.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0004.TabIndex = 5
        Me.Lbl_ky0004.Text = "τa = **.**"
        '
        'Lbl_nm0062
        '
        Me.Lbl_nm0062.AutoSize = True
        Me.Lbl_nm0062.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0062.Name = "Lbl_nm0062"
        Me.Lbl_nm0062.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0062.TabIndex = 11
        Me.Lbl_nm0062.Text = "(N/mm )"
        '
        'Label162
        '
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Location = New System.Drawing.Point(154, 0)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(196, 23)
        Me.Label162.TabIndex = 24
        Me.Label162.Text = "上部工の垂直支圧応力度"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Lbl_nm0061)
        Me.Panel45.Controls.Add(Me.Lbl_ky0002)
        Me.Panel45.Controls.Add(Me.Lbl_ky0003)
        Me.Panel45.Controls.Add(Me.Lbl_ky0001)
        Me.Panel45.Controls.Add(Me.Lbl_nm0060)
        Me.Panel45.Location = New System.Drawing.Point(154, 22)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(196, 46)
        Me.Panel45.TabIndex = 23
        '
        'Lbl_nm0061
        '
        Me.Lbl_nm0061.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0061.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0061.Name = "Lbl_nm0061"
        Me.Lbl_nm0061.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0061.TabIndex = 10
        Me.Lbl_nm0061.Text = "2"
        '
        'Lbl_ky0002
        '
        Me.Lbl_ky0002.AutoSize = True
        Me.Lbl_ky0002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0002.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0002.Name = "Lbl_ky0002"
        Me.Lbl_ky0002.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0002.TabIndex = 9
        Me.Lbl_ky0002.Text = "σcv = **.**"
        '
        'Lbl_ky0003
        '
        Me.Lbl_ky0003.AutoSize = True
        Me.Lbl_ky0003.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0003.Name = "Lbl_ky0003"
        Me.Lbl_ky0003.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0003.TabIndex = 6
        Me.Lbl_ky0003.Text = "≦"
        '
        'Lbl_ky0001
        '
        Me.Lbl_ky0001.AutoSize = True
        Me.Lbl_ky0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0001.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0001.Name = "Lbl_ky0001"
        Me.Lbl_ky0001.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0001.TabIndex = 5
        Me.Lbl_ky0001.Text = "σca = **.**"
        '
        'Lbl_nm0060
        '
        Me.Lbl_nm0060.AutoSize = True
        Me.Lbl_nm0060.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0060.Name = "Lbl_nm0060"
        Me.Lbl_nm0060.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0060.TabIndex = 11
        Me.Lbl_nm0060.Text = "(N/mm )"
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Location = New System.Drawing.Point(0, 111)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(155, 68)
        Me.Label144.TabIndex = 22
        Me.Label144.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Lbl_nm0071)
        Me.Panel41.Controls.Add(Me.Lbl_ky0017)
        Me.Panel41.Controls.Add(Me.Lbl_ky0018)
        Me.Panel41.Controls.Add(Me.Lbl_ky0016)
        Me.Panel41.Controls.Add(Me.Lbl_nm0070)
        Me.Panel41.Location = New System.Drawing.Point(349, 133)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(196, 46)
        Me.Panel41.TabIndex = 21
        '
        'Lbl_nm0071
        '
        Me.Lbl_nm0071.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0071.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0071.Name = "Lbl_nm0071"
        Me.Lbl_nm0071.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0071.TabIndex = 10
        Me.Lbl_nm0071.Text = "2"
        '
        'Lbl_ky0017
        '
        Me.Lbl_ky0017.AutoSize = True
        Me.Lbl_ky0017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0017.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0017.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0017.Name = "Lbl_ky0017"
        Me.Lbl_ky0017.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0017.TabIndex = 9
        Me.Lbl_ky0017.Text = "τh = **.**"
        '
        'Lbl_ky0018
        '
        Me.Lbl_ky0018.AutoSize = True
        Me.Lbl_ky0018.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0018.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0018.Name = "Lbl_ky0018"
        Me.Lbl_ky0018.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0018.TabIndex = 6
        Me.Lbl_ky0018.Text = "≦"
        '
        'Lbl_ky0016
        '
        Me.Lbl_ky0016.AutoSize = True
        Me.Lbl_ky0016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0016.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0016.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0016.Name = "Lbl_ky0016"
        Me.Lbl_ky0016.Size = New System.Drawing.Size(95, 15)
        Me.Lbl_ky0016.TabIndex = 5
        Me.Lbl_ky0016.Text = "τa = **.**"
        '
        'Lbl_nm0070
        '
        Me.Lbl_nm0070.AutoSize = True
        Me.Lbl_nm0070.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0070.Name = "Lbl_nm0070"
        Me.Lbl_nm0070.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0070.TabIndex = 11
        Me.Lbl_nm0070.Text = "(N/mm )"
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Location = New System.Drawing.Point(349, 111)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(196, 23)
        Me.Label135.TabIndex = 20
        Me.Label135.Text = "上部工の水平支圧応力度"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Location = New System.Drawing.Point(154, 111)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(196, 23)
        Me.Label134.TabIndex = 19
        Me.Label134.Text = "上部工の垂直支圧応力度"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Lbl_nm0069)
        Me.Panel42.Controls.Add(Me.Lbl_ky0014)
        Me.Panel42.Controls.Add(Me.Lbl_ky0015)
        Me.Panel42.Controls.Add(Me.Lbl_ky0013)
        Me.Panel42.Controls.Add(Me.Lbl_nm0068)
        Me.Panel42.Location = New System.Drawing.Point(154, 133)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(196, 46)
        Me.Panel42.TabIndex = 18
        '
        'Lbl_nm0069
        '
        Me.Lbl_nm0069.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0069.Location = New System.Drawing.Point(166, 2)
        Me.Lbl_nm0069.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0069.Name = "Lbl_nm0069"
        Me.Lbl_nm0069.Size = New System.Drawing.Size(8, 10)
        Me.Lbl_nm0069.TabIndex = 10
        Me.Lbl_nm0069.Text = "2"
        '
        'Lbl_ky0014
        '
        Me.Lbl_ky0014.AutoSize = True
        Me.Lbl_ky0014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0014.Location = New System.Drawing.Point(63, 25)
        Me.Lbl_ky0014.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0014.Name = "Lbl_ky0014"
        Me.Lbl_ky0014.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0014.TabIndex = 9
        Me.Lbl_ky0014.Text = "σch = **.**"
        '
        'Lbl_ky0015
        '
        Me.Lbl_ky0015.AutoSize = True
        Me.Lbl_ky0015.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_ky0015.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0015.Name = "Lbl_ky0015"
        Me.Lbl_ky0015.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0015.TabIndex = 6
        Me.Lbl_ky0015.Text = "≦"
        '
        'Lbl_ky0013
        '
        Me.Lbl_ky0013.AutoSize = True
        Me.Lbl_ky0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0013.Location = New System.Drawing.Point(17, 2)
        Me.Lbl_ky0013.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0013.Name = "Lbl_ky0013"
        Me.Lbl_ky0013.Size = New System.Drawing.Size(103, 15)
        Me.Lbl_ky0013.TabIndex = 5
        Me.Lbl_ky0013.Text = "σca = **.**"
        '
        'Lbl_nm0068
        '
        Me.Lbl_nm0068.AutoSize = True
        Me.Lbl_nm0068.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_nm0068.Location = New System.Drawing.Point(121, 6)
        Me.Lbl_nm0068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0068.Name = "Lbl_nm0068"
        Me.Lbl_nm0068.Size = New System.Drawing.Size(62, 15)
        Me.Lbl_nm0068.TabIndex = 11
        Me.Lbl_nm0068.Text = "(N/mm )"
        '
        'Label149
        '
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Location = New System.Drawing.Point(0, 67)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(273, 23)
        Me.Label149.TabIndex = 8
        Me.Label149.Text = "軸方向力に対する照査"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Lbl_nm0067)
        Me.Panel44.Controls.Add(Me.Lbl_ky0011)
        Me.Panel44.Controls.Add(Me.Lbl_ky0010)
        Me.Panel44.Controls.Add(Me.Lbl_ky0012)
        Me.Panel44.Controls.Add(Me.Lbl_nm0066)
        Me.Panel44.Location = New System.Drawing.Point(272, 89)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(273, 23)
        Me.Panel44.TabIndex = 16
        '
        'Lbl_nm0067
        '
        Me.Lbl_nm0067.AutoSize = True
        Me.Lbl_nm0067.Location = New System.Drawing.Point(199, 4)
        Me.Lbl_nm0067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0067.Name = "Lbl_nm0067"
        Me.Lbl_nm0067.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0067.TabIndex = 10
        Me.Lbl_nm0067.Text = "(m)"
        '
        'Lbl_ky0011
        '
        Me.Lbl_ky0011.AutoSize = True
        Me.Lbl_ky0011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0011.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky0011.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0011.Name = "Lbl_ky0011"
        Me.Lbl_ky0011.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky0011.TabIndex = 8
        Me.Lbl_ky0011.Text = "1.000"
        '
        'Lbl_ky0010
        '
        Me.Lbl_ky0010.AutoSize = True
        Me.Lbl_ky0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0010.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky0010.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0010.Name = "Lbl_ky0010"
        Me.Lbl_ky0010.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky0010.TabIndex = 7
        Me.Lbl_ky0010.Text = "01.000"
        '
        'Lbl_ky0012
        '
        Me.Lbl_ky0012.AutoSize = True
        Me.Lbl_ky0012.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky0012.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0012.Name = "Lbl_ky0012"
        Me.Lbl_ky0012.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0012.TabIndex = 6
        Me.Lbl_ky0012.Text = "≦"
        '
        'Lbl_nm0066
        '
        Me.Lbl_nm0066.AutoSize = True
        Me.Lbl_nm0066.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm0066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0066.Name = "Lbl_nm0066"
        Me.Lbl_nm0066.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0066.TabIndex = 5
        Me.Lbl_nm0066.Text = "L ="
        '
        'Label161
        '
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.Location = New System.Drawing.Point(272, 67)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(273, 23)
        Me.Label161.TabIndex = 15
        Me.Label161.Text = "杭頭モーメントに対する照査"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Lbl_nm0065)
        Me.Panel46.Controls.Add(Me.Lbl_ky0008)
        Me.Panel46.Controls.Add(Me.Lbl_ky0007)
        Me.Panel46.Controls.Add(Me.Lbl_ky0009)
        Me.Panel46.Controls.Add(Me.Lbl_nm0064)
        Me.Panel46.Location = New System.Drawing.Point(0, 89)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(273, 23)
        Me.Panel46.TabIndex = 14
        '
        'Lbl_nm0065
        '
        Me.Lbl_nm0065.AutoSize = True
        Me.Lbl_nm0065.Location = New System.Drawing.Point(199, 2)
        Me.Lbl_nm0065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0065.Name = "Lbl_nm0065"
        Me.Lbl_nm0065.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0065.TabIndex = 9
        Me.Lbl_nm0065.Text = "(m)"
        '
        'Lbl_ky0008
        '
        Me.Lbl_ky0008.AutoSize = True
        Me.Lbl_ky0008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0008.Location = New System.Drawing.Point(155, 4)
        Me.Lbl_ky0008.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0008.Name = "Lbl_ky0008"
        Me.Lbl_ky0008.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_ky0008.TabIndex = 8
        Me.Lbl_ky0008.Text = "1.000"
        '
        'Lbl_ky0007
        '
        Me.Lbl_ky0007.AutoSize = True
        Me.Lbl_ky0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_ky0007.Location = New System.Drawing.Point(63, 4)
        Me.Lbl_ky0007.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0007.Name = "Lbl_ky0007"
        Me.Lbl_ky0007.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_ky0007.TabIndex = 7
        Me.Lbl_ky0007.Text = "01.000"
        '
        'Lbl_ky0009
        '
        Me.Lbl_ky0009.AutoSize = True
        Me.Lbl_ky0009.Location = New System.Drawing.Point(124, 4)
        Me.Lbl_ky0009.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_ky0009.Name = "Lbl_ky0009"
        Me.Lbl_ky0009.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_ky0009.TabIndex = 6
        Me.Lbl_ky0009.Text = "≦"
        '
        'Lbl_nm0064
        '
        Me.Lbl_nm0064.AutoSize = True
        Me.Lbl_nm0064.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_nm0064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0064.Name = "Lbl_nm0064"
        Me.Lbl_nm0064.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0064.TabIndex = 5
        Me.Lbl_nm0064.Text = "L ="
        '
        'Label160
        '
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.Location = New System.Drawing.Point(349, 0)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(196, 23)
        Me.Label160.TabIndex = 25
        Me.Label160.Text = "上部工のせん断応力度"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0020
        '
        Me.Lbl_gm0020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0020.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm0020.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0020.Name = "Lbl_gm0020"
        Me.Lbl_gm0020.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm0020.TabIndex = 4
        Me.Lbl_gm0020.Text = "Label28"
        Me.Lbl_gm0020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0001
        '
        Me.Pnl_gm0001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm007)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm006)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm005)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm004)
        Me.Pnl_gm0001.Controls.Add(Me.Cmb_gm001)
        Me.Pnl_gm0001.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0001.Name = "Pnl_gm0001"
        Me.Pnl_gm0001.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm0001.TabIndex = 0
        '
        'Btn_gm007
        '
        Me.Btn_gm007.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm007.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm007.Name = "Btn_gm007"
        Me.Btn_gm007.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm007.TabIndex = 8
        Me.Btn_gm007.Text = ">>"
        Me.Btn_gm007.UseVisualStyleBackColor = True
        '
        'Btn_gm006
        '
        Me.Btn_gm006.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm006.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm006.Name = "Btn_gm006"
        Me.Btn_gm006.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm006.TabIndex = 7
        Me.Btn_gm006.Text = ">"
        Me.Btn_gm006.UseVisualStyleBackColor = True
        '
        'Btn_gm005
        '
        Me.Btn_gm005.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm005.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm005.Name = "Btn_gm005"
        Me.Btn_gm005.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm005.TabIndex = 6
        Me.Btn_gm005.Text = "<"
        Me.Btn_gm005.UseVisualStyleBackColor = True
        '
        'Btn_gm004
        '
        Me.Btn_gm004.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm004.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm004.Name = "Btn_gm004"
        Me.Btn_gm004.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm004.TabIndex = 5
        Me.Btn_gm004.Text = "<<"
        Me.Btn_gm004.UseVisualStyleBackColor = True
        '
        'Cmb_gm001
        '
        Me.Cmb_gm001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm001.FormattingEnabled = True
        Me.Cmb_gm001.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm001.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm001.Name = "Cmb_gm001"
        Me.Cmb_gm001.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm001.TabIndex = 1
        '
        'Tab_P012
        '
        Me.Tab_P012.Controls.Add(Me.Panel82)
        Me.Tab_P012.Controls.Add(Me.Panel11)
        Me.Tab_P012.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P012.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P012.Name = "Tab_P012"
        Me.Tab_P012.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P012.TabIndex = 2
        Me.Tab_P012.Text = "根入れ長"
        Me.Tab_P012.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.Lbl_gmKnt0002)
        Me.Panel82.Location = New System.Drawing.Point(122, 275)
        Me.Panel82.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(272, 29)
        Me.Panel82.TabIndex = 7
        Me.Panel82.Visible = False
        '
        'Lbl_gmKnt0002
        '
        Me.Lbl_gmKnt0002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0002.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0002.Name = "Lbl_gmKnt0002"
        Me.Lbl_gmKnt0002.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0002.TabIndex = 6
        Me.Lbl_gmKnt0002.Text = "14/14"
        Me.Lbl_gmKnt0002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Controls.Add(Me.Lbl_gm0021)
        Me.Panel11.Controls.Add(Me.Pnl_gm0002)
        Me.Panel11.Location = New System.Drawing.Point(122, 8)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(553, 248)
        Me.Panel11.TabIndex = 5
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Pnl_gm0011)
        Me.Panel13.Controls.Add(Me.Pnl_gm0010)
        Me.Panel13.Location = New System.Drawing.Point(4, 60)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(545, 181)
        Me.Panel13.TabIndex = 10
        '
        'Pnl_gm0011
        '
        Me.Pnl_gm0011.Controls.Add(Me.Label12)
        Me.Pnl_gm0011.Controls.Add(Me.Panel140)
        Me.Pnl_gm0011.Controls.Add(Me.Panel145)
        Me.Pnl_gm0011.Location = New System.Drawing.Point(60, 95)
        Me.Pnl_gm0011.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0011.Name = "Pnl_gm0011"
        Me.Pnl_gm0011.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm0011.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 18)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "継手位置"
        '
        'Panel140
        '
        Me.Panel140.Controls.Add(Me.Lbl_gm0064)
        Me.Panel140.Controls.Add(Me.Lbl_nm0048)
        Me.Panel140.Controls.Add(Me.Lbl_gm0063)
        Me.Panel140.Controls.Add(Me.Lbl_gm0065)
        Me.Panel140.Location = New System.Drawing.Point(107, 4)
        Me.Panel140.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(285, 22)
        Me.Panel140.TabIndex = 10
        '
        'Lbl_gm0064
        '
        Me.Lbl_gm0064.AutoSize = True
        Me.Lbl_gm0064.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0064.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0064.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0064.Name = "Lbl_gm0064"
        Me.Lbl_gm0064.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0064.TabIndex = 7
        Me.Lbl_gm0064.Text = "***.***"
        '
        'Lbl_nm0048
        '
        Me.Lbl_nm0048.AutoSize = True
        Me.Lbl_nm0048.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm0048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0048.Name = "Lbl_nm0048"
        Me.Lbl_nm0048.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0048.TabIndex = 9
        Me.Lbl_nm0048.Text = "(m)"
        '
        'Lbl_gm0063
        '
        Me.Lbl_gm0063.AutoSize = True
        Me.Lbl_gm0063.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0063.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0063.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0063.Name = "Lbl_gm0063"
        Me.Lbl_gm0063.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0063.TabIndex = 5
        Me.Lbl_gm0063.Text = "***.***"
        '
        'Lbl_gm0065
        '
        Me.Lbl_gm0065.AutoSize = True
        Me.Lbl_gm0065.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0065.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0065.Name = "Lbl_gm0065"
        Me.Lbl_gm0065.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0065.TabIndex = 6
        Me.Lbl_gm0065.Text = "≦"
        '
        'Panel145
        '
        Me.Panel145.Controls.Add(Me.Lbl_gm0067)
        Me.Panel145.Controls.Add(Me.Lbl_gm0066)
        Me.Panel145.Controls.Add(Me.Lbl_nm0047)
        Me.Panel145.Controls.Add(Me.Lbl_gm0068)
        Me.Panel145.Location = New System.Drawing.Point(107, 26)
        Me.Panel145.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(285, 22)
        Me.Panel145.TabIndex = 11
        '
        'Lbl_gm0067
        '
        Me.Lbl_gm0067.AutoSize = True
        Me.Lbl_gm0067.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0067.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0067.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0067.Name = "Lbl_gm0067"
        Me.Lbl_gm0067.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0067.TabIndex = 7
        Me.Lbl_gm0067.Text = "***.***"
        '
        'Lbl_gm0066
        '
        Me.Lbl_gm0066.AutoSize = True
        Me.Lbl_gm0066.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0066.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0066.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0066.Name = "Lbl_gm0066"
        Me.Lbl_gm0066.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0066.TabIndex = 5
        Me.Lbl_gm0066.Text = "***.***"
        '
        'Lbl_nm0047
        '
        Me.Lbl_nm0047.AutoSize = True
        Me.Lbl_nm0047.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm0047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0047.Name = "Lbl_nm0047"
        Me.Lbl_nm0047.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm0047.TabIndex = 8
        Me.Lbl_nm0047.Text = "  L = "
        '
        'Lbl_gm0068
        '
        Me.Lbl_gm0068.AutoSize = True
        Me.Lbl_gm0068.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0068.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0068.Name = "Lbl_gm0068"
        Me.Lbl_gm0068.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0068.TabIndex = 6
        Me.Lbl_gm0068.Text = "≦"
        '
        'Pnl_gm0010
        '
        Me.Pnl_gm0010.Controls.Add(Me.Label7)
        Me.Pnl_gm0010.Controls.Add(Me.Panel32)
        Me.Pnl_gm0010.Controls.Add(Me.Panel120)
        Me.Pnl_gm0010.Location = New System.Drawing.Point(60, 35)
        Me.Pnl_gm0010.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0010.Name = "Pnl_gm0010"
        Me.Pnl_gm0010.Size = New System.Drawing.Size(415, 52)
        Me.Pnl_gm0010.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 18)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "根入れ長"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Lbl_gm0023)
        Me.Panel32.Controls.Add(Me.Lbl_nm0046)
        Me.Panel32.Controls.Add(Me.Lbl_gm0022)
        Me.Panel32.Controls.Add(Me.Lbl_gm0024)
        Me.Panel32.Location = New System.Drawing.Point(107, 4)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(285, 22)
        Me.Panel32.TabIndex = 10
        '
        'Lbl_gm0023
        '
        Me.Lbl_gm0023.AutoSize = True
        Me.Lbl_gm0023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0023.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0023.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0023.Name = "Lbl_gm0023"
        Me.Lbl_gm0023.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0023.TabIndex = 7
        Me.Lbl_gm0023.Text = "***.***"
        '
        'Lbl_nm0046
        '
        Me.Lbl_nm0046.AutoSize = True
        Me.Lbl_nm0046.Location = New System.Drawing.Point(247, 4)
        Me.Lbl_nm0046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0046.Name = "Lbl_nm0046"
        Me.Lbl_nm0046.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_nm0046.TabIndex = 9
        Me.Lbl_nm0046.Text = "(m)"
        '
        'Lbl_gm0022
        '
        Me.Lbl_gm0022.AutoSize = True
        Me.Lbl_gm0022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0022.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0022.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0022.Name = "Lbl_gm0022"
        Me.Lbl_gm0022.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0022.TabIndex = 5
        Me.Lbl_gm0022.Text = "***.***"
        '
        'Lbl_gm0024
        '
        Me.Lbl_gm0024.AutoSize = True
        Me.Lbl_gm0024.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0024.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0024.Name = "Lbl_gm0024"
        Me.Lbl_gm0024.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0024.TabIndex = 6
        Me.Lbl_gm0024.Text = "≦"
        '
        'Panel120
        '
        Me.Panel120.Controls.Add(Me.Lbl_gm0061)
        Me.Panel120.Controls.Add(Me.Lbl_gm0060)
        Me.Panel120.Controls.Add(Me.Lbl_nm0045)
        Me.Panel120.Controls.Add(Me.Lbl_gm0062)
        Me.Panel120.Location = New System.Drawing.Point(107, 26)
        Me.Panel120.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(285, 22)
        Me.Panel120.TabIndex = 11
        '
        'Lbl_gm0061
        '
        Me.Lbl_gm0061.AutoSize = True
        Me.Lbl_gm0061.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0061.Location = New System.Drawing.Point(181, 4)
        Me.Lbl_gm0061.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0061.Name = "Lbl_gm0061"
        Me.Lbl_gm0061.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0061.TabIndex = 7
        Me.Lbl_gm0061.Text = "***.***"
        '
        'Lbl_gm0060
        '
        Me.Lbl_gm0060.AutoSize = True
        Me.Lbl_gm0060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0060.Location = New System.Drawing.Point(71, 4)
        Me.Lbl_gm0060.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0060.Name = "Lbl_gm0060"
        Me.Lbl_gm0060.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0060.TabIndex = 5
        Me.Lbl_gm0060.Text = "***.***"
        '
        'Lbl_nm0045
        '
        Me.Lbl_nm0045.AutoSize = True
        Me.Lbl_nm0045.Location = New System.Drawing.Point(0, 4)
        Me.Lbl_nm0045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0045.Name = "Lbl_nm0045"
        Me.Lbl_nm0045.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_nm0045.TabIndex = 8
        Me.Lbl_nm0045.Text = "  L = "
        '
        'Lbl_gm0062
        '
        Me.Lbl_gm0062.AutoSize = True
        Me.Lbl_gm0062.Location = New System.Drawing.Point(143, 4)
        Me.Lbl_gm0062.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0062.Name = "Lbl_gm0062"
        Me.Lbl_gm0062.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0062.TabIndex = 6
        Me.Lbl_gm0062.Text = "≦"
        '
        'Lbl_gm0021
        '
        Me.Lbl_gm0021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0021.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm0021.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0021.Name = "Lbl_gm0021"
        Me.Lbl_gm0021.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm0021.TabIndex = 4
        Me.Lbl_gm0021.Text = "Label43"
        Me.Lbl_gm0021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0002
        '
        Me.Pnl_gm0002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm011)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm010)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm009)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm008)
        Me.Pnl_gm0002.Controls.Add(Me.Cmb_gm002)
        Me.Pnl_gm0002.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0002.Name = "Pnl_gm0002"
        Me.Pnl_gm0002.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm0002.TabIndex = 0
        '
        'Btn_gm011
        '
        Me.Btn_gm011.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm011.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm011.Name = "Btn_gm011"
        Me.Btn_gm011.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm011.TabIndex = 8
        Me.Btn_gm011.Text = ">>"
        Me.Btn_gm011.UseVisualStyleBackColor = True
        '
        'Btn_gm010
        '
        Me.Btn_gm010.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm010.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm010.Name = "Btn_gm010"
        Me.Btn_gm010.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm010.TabIndex = 7
        Me.Btn_gm010.Text = ">"
        Me.Btn_gm010.UseVisualStyleBackColor = True
        '
        'Btn_gm009
        '
        Me.Btn_gm009.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm009.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm009.Name = "Btn_gm009"
        Me.Btn_gm009.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm009.TabIndex = 6
        Me.Btn_gm009.Text = "<"
        Me.Btn_gm009.UseVisualStyleBackColor = True
        '
        'Btn_gm008
        '
        Me.Btn_gm008.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm008.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm008.Name = "Btn_gm008"
        Me.Btn_gm008.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm008.TabIndex = 5
        Me.Btn_gm008.Text = "<<"
        Me.Btn_gm008.UseVisualStyleBackColor = True
        '
        'Cmb_gm002
        '
        Me.Cmb_gm002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm002.FormattingEnabled = True
        Me.Cmb_gm002.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm002.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm002.Name = "Cmb_gm002"
        Me.Cmb_gm002.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm002.TabIndex = 1
        '
        'Tab_P013
        '
        Me.Tab_P013.Controls.Add(Me.Panel86)
        Me.Tab_P013.Controls.Add(Me.Panel16)
        Me.Tab_P013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P013.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P013.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P013.Name = "Tab_P013"
        Me.Tab_P013.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P013.TabIndex = 3
        Me.Tab_P013.Text = "負の周面摩擦"
        Me.Tab_P013.UseVisualStyleBackColor = True
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.Lbl_gmKnt0003)
        Me.Panel86.Location = New System.Drawing.Point(122, 275)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(272, 29)
        Me.Panel86.TabIndex = 8
        Me.Panel86.Visible = False
        '
        'Lbl_gmKnt0003
        '
        Me.Lbl_gmKnt0003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0003.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gmKnt0003.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0003.Name = "Lbl_gmKnt0003"
        Me.Lbl_gmKnt0003.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0003.TabIndex = 6
        Me.Lbl_gmKnt0003.Text = "14/14"
        Me.Lbl_gmKnt0003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Panel12)
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Controls.Add(Me.Lbl_gm0025)
        Me.Panel16.Controls.Add(Me.Pnl_gm0003)
        Me.Panel16.Location = New System.Drawing.Point(122, 8)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(553, 249)
        Me.Panel16.TabIndex = 5
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Lbl_nm0054)
        Me.Panel12.Controls.Add(Me.Lbl_nm0053)
        Me.Panel12.Controls.Add(Me.Lbl_nm0055)
        Me.Panel12.Controls.Add(Me.Lbl_gm0030)
        Me.Panel12.Controls.Add(Me.Lbl_gm0031)
        Me.Panel12.Controls.Add(Me.Lbl_gm0029)
        Me.Panel12.Location = New System.Drawing.Point(4, 150)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(545, 91)
        Me.Panel12.TabIndex = 12
        '
        'Lbl_nm0054
        '
        Me.Lbl_nm0054.AutoSize = True
        Me.Lbl_nm0054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0054.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm0054.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0054.Name = "Lbl_nm0054"
        Me.Lbl_nm0054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm0054.TabIndex = 10
        Me.Lbl_nm0054.Text = "σf"
        '
        'Lbl_nm0053
        '
        Me.Lbl_nm0053.AutoSize = True
        Me.Lbl_nm0053.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm0053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0053.Name = "Lbl_nm0053"
        Me.Lbl_nm0053.Size = New System.Drawing.Size(215, 15)
        Me.Lbl_nm0053.TabIndex = 9
        Me.Lbl_nm0053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm0055
        '
        Me.Lbl_nm0055.AutoSize = True
        Me.Lbl_nm0055.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm0055.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0055.Name = "Lbl_nm0055"
        Me.Lbl_nm0055.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_nm0055.TabIndex = 8
        Me.Lbl_nm0055.Text = "(kN)"
        '
        'Lbl_gm0030
        '
        Me.Lbl_gm0030.AutoSize = True
        Me.Lbl_gm0030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0030.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm0030.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0030.Name = "Lbl_gm0030"
        Me.Lbl_gm0030.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0030.TabIndex = 7
        Me.Lbl_gm0030.Text = "****.***"
        '
        'Lbl_gm0031
        '
        Me.Lbl_gm0031.AutoSize = True
        Me.Lbl_gm0031.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm0031.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0031.Name = "Lbl_gm0031"
        Me.Lbl_gm0031.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_gm0031.TabIndex = 6
        Me.Lbl_gm0031.Text = "≦"
        '
        'Lbl_gm0029
        '
        Me.Lbl_gm0029.AutoSize = True
        Me.Lbl_gm0029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0029.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm0029.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0029.Name = "Lbl_gm0029"
        Me.Lbl_gm0029.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm0029.TabIndex = 5
        Me.Lbl_gm0029.Text = "Ru = ****.***"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Lbl_nm0051)
        Me.Panel17.Controls.Add(Me.Lbl_nm0050)
        Me.Panel17.Controls.Add(Me.Lbl_nm0052)
        Me.Panel17.Controls.Add(Me.Lbl_gm0027)
        Me.Panel17.Controls.Add(Me.Lbl_gm0028)
        Me.Panel17.Controls.Add(Me.Lbl_gm0026)
        Me.Panel17.Location = New System.Drawing.Point(4, 60)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(545, 91)
        Me.Panel17.TabIndex = 11
        '
        'Lbl_nm0051
        '
        Me.Lbl_nm0051.AutoSize = True
        Me.Lbl_nm0051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0051.Location = New System.Drawing.Point(208, 42)
        Me.Lbl_nm0051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0051.Name = "Lbl_nm0051"
        Me.Lbl_nm0051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm0051.TabIndex = 10
        Me.Lbl_nm0051.Text = "Rp"
        '
        'Lbl_nm0050
        '
        Me.Lbl_nm0050.AutoSize = True
        Me.Lbl_nm0050.Location = New System.Drawing.Point(196, 35)
        Me.Lbl_nm0050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0050.Name = "Lbl_nm0050"
        Me.Lbl_nm0050.Size = New System.Drawing.Size(215, 15)
        Me.Lbl_nm0050.TabIndex = 9
        Me.Lbl_nm0050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm0052
        '
        Me.Lbl_nm0052.AutoSize = True
        Me.Lbl_nm0052.Location = New System.Drawing.Point(477, 36)
        Me.Lbl_nm0052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_nm0052.Name = "Lbl_nm0052"
        Me.Lbl_nm0052.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_nm0052.TabIndex = 8
        Me.Lbl_nm0052.Text = "(kN)"
        '
        'Lbl_gm0027
        '
        Me.Lbl_gm0027.AutoSize = True
        Me.Lbl_gm0027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0027.Location = New System.Drawing.Point(384, 35)
        Me.Lbl_gm0027.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0027.Name = "Lbl_gm0027"
        Me.Lbl_gm0027.Size = New System.Drawing.Size(71, 15)
        Me.Lbl_gm0027.TabIndex = 7
        Me.Lbl_gm0027.Text = "****.***"
        '
        'Lbl_gm0028
        '
        Me.Lbl_gm0028.AutoSize = True
        Me.Lbl_gm0028.Location = New System.Drawing.Point(164, 36)
        Me.Lbl_gm0028.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0028.Name = "Lbl_gm0028"
        Me.Lbl_gm0028.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_gm0028.TabIndex = 6
        Me.Lbl_gm0028.Text = "≦"
        '
        'Lbl_gm0026
        '
        Me.Lbl_gm0026.AutoSize = True
        Me.Lbl_gm0026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0026.Location = New System.Drawing.Point(33, 36)
        Me.Lbl_gm0026.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0026.Name = "Lbl_gm0026"
        Me.Lbl_gm0026.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_gm0026.TabIndex = 5
        Me.Lbl_gm0026.Text = "Ru = ****.***"
        '
        'Lbl_gm0025
        '
        Me.Lbl_gm0025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0025.Location = New System.Drawing.Point(168, 4)
        Me.Lbl_gm0025.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0025.Name = "Lbl_gm0025"
        Me.Lbl_gm0025.Size = New System.Drawing.Size(381, 57)
        Me.Lbl_gm0025.TabIndex = 4
        Me.Lbl_gm0025.Text = "Label58"
        Me.Lbl_gm0025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0003
        '
        Me.Pnl_gm0003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm015)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm014)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm013)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm012)
        Me.Pnl_gm0003.Controls.Add(Me.Cmb_gm003)
        Me.Pnl_gm0003.Location = New System.Drawing.Point(4, 4)
        Me.Pnl_gm0003.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_gm0003.Name = "Pnl_gm0003"
        Me.Pnl_gm0003.Size = New System.Drawing.Size(165, 57)
        Me.Pnl_gm0003.TabIndex = 0
        '
        'Btn_gm015
        '
        Me.Btn_gm015.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm015.Location = New System.Drawing.Point(122, 25)
        Me.Btn_gm015.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm015.Name = "Btn_gm015"
        Me.Btn_gm015.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm015.TabIndex = 8
        Me.Btn_gm015.Text = ">>"
        Me.Btn_gm015.UseVisualStyleBackColor = True
        '
        'Btn_gm014
        '
        Me.Btn_gm014.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm014.Location = New System.Drawing.Point(81, 25)
        Me.Btn_gm014.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm014.Name = "Btn_gm014"
        Me.Btn_gm014.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm014.TabIndex = 7
        Me.Btn_gm014.Text = ">"
        Me.Btn_gm014.UseVisualStyleBackColor = True
        '
        'Btn_gm013
        '
        Me.Btn_gm013.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm013.Location = New System.Drawing.Point(40, 25)
        Me.Btn_gm013.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm013.Name = "Btn_gm013"
        Me.Btn_gm013.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm013.TabIndex = 6
        Me.Btn_gm013.Text = "<"
        Me.Btn_gm013.UseVisualStyleBackColor = True
        '
        'Btn_gm012
        '
        Me.Btn_gm012.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm012.Location = New System.Drawing.Point(-1, 25)
        Me.Btn_gm012.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm012.Name = "Btn_gm012"
        Me.Btn_gm012.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm012.TabIndex = 5
        Me.Btn_gm012.Text = "<<"
        Me.Btn_gm012.UseVisualStyleBackColor = True
        '
        'Cmb_gm003
        '
        Me.Cmb_gm003.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm003.FormattingEnabled = True
        Me.Cmb_gm003.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm003.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb_gm003.Name = "Cmb_gm003"
        Me.Cmb_gm003.Size = New System.Drawing.Size(164, 23)
        Me.Cmb_gm003.TabIndex = 1
        '
        'Tab_P014
        '
        Me.Tab_P014.Controls.Add(Me.Panel49)
        Me.Tab_P014.Controls.Add(Me.Pnl_hk_base)
        Me.Tab_P014.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P014.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P014.Name = "Tab_P014"
        Me.Tab_P014.Size = New System.Drawing.Size(797, 314)
        Me.Tab_P014.TabIndex = 4
        Me.Tab_P014.Text = "コンクリート被覆"
        Me.Tab_P014.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.Btn_gm039)
        Me.Panel49.Controls.Add(Me.Btn_gm038)
        Me.Panel49.Controls.Add(Me.Btn_gm037)
        Me.Panel49.Controls.Add(Me.Btn_gm036)
        Me.Panel49.Controls.Add(Me.Lbl_gmKnt0004)
        Me.Panel49.Location = New System.Drawing.Point(122, 275)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(272, 30)
        Me.Panel49.TabIndex = 7
        '
        'Btn_gm039
        '
        Me.Btn_gm039.Location = New System.Drawing.Point(191, -1)
        Me.Btn_gm039.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm039.Name = "Btn_gm039"
        Me.Btn_gm039.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm039.TabIndex = 12
        Me.Btn_gm039.Text = ">>"
        Me.Btn_gm039.UseVisualStyleBackColor = True
        '
        'Btn_gm038
        '
        Me.Btn_gm038.Location = New System.Drawing.Point(150, -1)
        Me.Btn_gm038.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm038.Name = "Btn_gm038"
        Me.Btn_gm038.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm038.TabIndex = 11
        Me.Btn_gm038.Text = ">"
        Me.Btn_gm038.UseVisualStyleBackColor = True
        '
        'Btn_gm037
        '
        Me.Btn_gm037.Location = New System.Drawing.Point(109, -1)
        Me.Btn_gm037.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm037.Name = "Btn_gm037"
        Me.Btn_gm037.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm037.TabIndex = 10
        Me.Btn_gm037.Text = "<"
        Me.Btn_gm037.UseVisualStyleBackColor = True
        '
        'Btn_gm036
        '
        Me.Btn_gm036.Location = New System.Drawing.Point(68, -1)
        Me.Btn_gm036.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_gm036.Name = "Btn_gm036"
        Me.Btn_gm036.Size = New System.Drawing.Size(42, 31)
        Me.Btn_gm036.TabIndex = 9
        Me.Btn_gm036.Text = "<<"
        Me.Btn_gm036.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0004
        '
        Me.Lbl_gmKnt0004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0004.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gmKnt0004.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gmKnt0004.Name = "Lbl_gmKnt0004"
        Me.Lbl_gmKnt0004.Size = New System.Drawing.Size(62, 20)
        Me.Lbl_gmKnt0004.TabIndex = 6
        Me.Lbl_gmKnt0004.Text = "14/14"
        Me.Lbl_gmKnt0004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk_base
        '
        Me.Pnl_hk_base.Controls.Add(Me.Pnl_hk0002)
        Me.Pnl_hk_base.Controls.Add(Me.Pnl_hk0001)
        Me.Pnl_hk_base.Controls.Add(Me.Pnl_hk0000)
        Me.Pnl_hk_base.Controls.Add(Me.Panel25)
        Me.Pnl_hk_base.Controls.Add(Me.Lbl_gm0032)
        Me.Pnl_hk_base.Controls.Add(Me.Pnl_gm0004)
        Me.Pnl_hk_base.Location = New System.Drawing.Point(122, 8)
        Me.Pnl_hk_base.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk_base.Name = "Pnl_hk_base"
        Me.Pnl_hk_base.Size = New System.Drawing.Size(679, 259)
        Me.Pnl_hk_base.TabIndex = 5
        '
        'Pnl_hk0002
        '
        Me.Pnl_hk0002.Controls.Add(Me.Label54)
        Me.Pnl_hk0002.Controls.Add(Me.Panel20)
        Me.Pnl_hk0002.Controls.Add(Me.Label68)
        Me.Pnl_hk0002.Controls.Add(Me.Panel22)
        Me.Pnl_hk0002.Controls.Add(Me.Label97)
        Me.Pnl_hk0002.Location = New System.Drawing.Point(4, 150)
        Me.Pnl_hk0002.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk0002.Name = "Pnl_hk0002"
        Me.Pnl_hk0002.Size = New System.Drawing.Size(596, 91)
        Me.Pnl_hk0002.TabIndex = 8
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(165, 91)
        Me.Label54.TabIndex = 12
        Me.Label54.Text = "スタッド"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label98)
        Me.Panel20.Controls.Add(Me.Lbl_gm0049)
        Me.Panel20.Controls.Add(Me.Lbl_gm0050)
        Me.Panel20.Controls.Add(Me.Lbl_gm0048)
        Me.Panel20.Location = New System.Drawing.Point(252, 45)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(293, 46)
        Me.Panel20.TabIndex = 14
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(247, 14)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(32, 15)
        Me.Label98.TabIndex = 8
        Me.Label98.Text = "(本)"
        '
        'Lbl_gm0049
        '
        Me.Lbl_gm0049.AutoSize = True
        Me.Lbl_gm0049.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0049.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm0049.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0049.Name = "Lbl_gm0049"
        Me.Lbl_gm0049.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0049.TabIndex = 7
        Me.Lbl_gm0049.Text = "***.***"
        '
        'Lbl_gm0050
        '
        Me.Lbl_gm0050.AutoSize = True
        Me.Lbl_gm0050.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm0050.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0050.Name = "Lbl_gm0050"
        Me.Lbl_gm0050.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0050.TabIndex = 6
        Me.Lbl_gm0050.Text = "≦"
        '
        'Lbl_gm0048
        '
        Me.Lbl_gm0048.AutoSize = True
        Me.Lbl_gm0048.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0048.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm0048.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0048.Name = "Lbl_gm0048"
        Me.Lbl_gm0048.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0048.TabIndex = 5
        Me.Lbl_gm0048.Text = "***.***"
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(164, 0)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(89, 46)
        Me.Label68.TabIndex = 9
        Me.Label68.Text = "上部"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label61)
        Me.Panel22.Controls.Add(Me.Lbl_gm0046)
        Me.Panel22.Controls.Add(Me.Lbl_gm0047)
        Me.Panel22.Controls.Add(Me.Lbl_gm0045)
        Me.Panel22.Location = New System.Drawing.Point(252, 0)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(293, 46)
        Me.Panel22.TabIndex = 11
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(247, 14)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(32, 15)
        Me.Label61.TabIndex = 8
        Me.Label61.Text = "(本)"
        '
        'Lbl_gm0046
        '
        Me.Lbl_gm0046.AutoSize = True
        Me.Lbl_gm0046.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0046.Location = New System.Drawing.Point(131, 14)
        Me.Lbl_gm0046.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0046.Name = "Lbl_gm0046"
        Me.Lbl_gm0046.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0046.TabIndex = 7
        Me.Lbl_gm0046.Text = "***.***"
        '
        'Lbl_gm0047
        '
        Me.Lbl_gm0047.AutoSize = True
        Me.Lbl_gm0047.Location = New System.Drawing.Point(92, 14)
        Me.Lbl_gm0047.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0047.Name = "Lbl_gm0047"
        Me.Lbl_gm0047.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0047.TabIndex = 6
        Me.Lbl_gm0047.Text = "≦"
        '
        'Lbl_gm0045
        '
        Me.Lbl_gm0045.AutoSize = True
        Me.Lbl_gm0045.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0045.Location = New System.Drawing.Point(20, 14)
        Me.Lbl_gm0045.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0045.Name = "Lbl_gm0045"
        Me.Lbl_gm0045.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0045.TabIndex = 5
        Me.Lbl_gm0045.Text = "***.***"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(164, 45)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(89, 46)
        Me.Label97.TabIndex = 13
        Me.Label97.Text = "下部"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk0001
        '
        Me.Pnl_hk0001.Controls.Add(Me.Panel31)
        Me.Pnl_hk0001.Controls.Add(Me.Label115)
        Me.Pnl_hk0001.Controls.Add(Me.Lbl_gm0053)
        Me.Pnl_hk0001.Controls.Add(Me.Lbl_gm0052)
        Me.Pnl_hk0001.Controls.Add(Me.Label103)
        Me.Pnl_hk0001.Controls.Add(Me.Panel30)
        Me.Pnl_hk0001.Location = New System.Drawing.Point(608, 36)
        Me.Pnl_hk0001.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk0001.Name = "Pnl_hk0001"
        Me.Pnl_hk0001.Size = New System.Drawing.Size(632, 91)
        Me.Pnl_hk0001.TabIndex = 7
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Lbl_gm0043)
        Me.Panel31.Controls.Add(Me.Lbl_gm0044)
        Me.Panel31.Controls.Add(Me.Lbl_gm0042)
        Me.Panel31.Location = New System.Drawing.Point(252, 45)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(293, 46)
        Me.Panel31.TabIndex = 13
        '
        'Lbl_gm0043
        '
        Me.Lbl_gm0043.AutoSize = True
        Me.Lbl_gm0043.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0043.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm0043.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0043.Name = "Lbl_gm0043"
        Me.Lbl_gm0043.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0043.TabIndex = 7
        Me.Lbl_gm0043.Text = "***.***"
        '
        'Lbl_gm0044
        '
        Me.Lbl_gm0044.AutoSize = True
        Me.Lbl_gm0044.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm0044.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0044.Name = "Lbl_gm0044"
        Me.Lbl_gm0044.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0044.TabIndex = 6
        Me.Lbl_gm0044.Text = "≦"
        '
        'Lbl_gm0042
        '
        Me.Lbl_gm0042.AutoSize = True
        Me.Lbl_gm0042.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0042.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm0042.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0042.Name = "Lbl_gm0042"
        Me.Lbl_gm0042.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0042.TabIndex = 5
        Me.Lbl_gm0042.Text = "***.***"
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(164, 45)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(89, 46)
        Me.Label115.TabIndex = 12
        Me.Label115.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0053
        '
        Me.Lbl_gm0053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0053.Location = New System.Drawing.Point(0, 45)
        Me.Lbl_gm0053.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0053.Name = "Lbl_gm0053"
        Me.Lbl_gm0053.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm0053.TabIndex = 11
        Me.Lbl_gm0053.Text = "使用限界"
        Me.Lbl_gm0053.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0052
        '
        Me.Lbl_gm0052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0052.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_gm0052.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0052.Name = "Lbl_gm0052"
        Me.Lbl_gm0052.Size = New System.Drawing.Size(165, 46)
        Me.Lbl_gm0052.TabIndex = 5
        Me.Lbl_gm0052.Text = "終局限界"
        Me.Lbl_gm0052.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(164, 0)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(89, 46)
        Me.Label103.TabIndex = 8
        Me.Label103.Text = "曲げ"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Lbl_gm0040)
        Me.Panel30.Controls.Add(Me.Lbl_gm0041)
        Me.Panel30.Controls.Add(Me.Lbl_gm0039)
        Me.Panel30.Location = New System.Drawing.Point(252, 0)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(293, 46)
        Me.Panel30.TabIndex = 10
        '
        'Lbl_gm0040
        '
        Me.Lbl_gm0040.AutoSize = True
        Me.Lbl_gm0040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0040.Location = New System.Drawing.Point(131, 15)
        Me.Lbl_gm0040.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0040.Name = "Lbl_gm0040"
        Me.Lbl_gm0040.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0040.TabIndex = 7
        Me.Lbl_gm0040.Text = "***.***"
        '
        'Lbl_gm0041
        '
        Me.Lbl_gm0041.AutoSize = True
        Me.Lbl_gm0041.Location = New System.Drawing.Point(92, 15)
        Me.Lbl_gm0041.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0041.Name = "Lbl_gm0041"
        Me.Lbl_gm0041.Size = New System.Drawing.Size(22, 15)
        Me.Lbl_gm0041.TabIndex = 6
        Me.Lbl_gm0041.Text = "≦"
        '
        'Lbl_gm0039
        '
        Me.Lbl_gm0039.AutoSize = True
        Me.Lbl_gm0039.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0039.Location = New System.Drawing.Point(20, 15)
        Me.Lbl_gm0039.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0039.Name = "Lbl_gm0039"
        Me.Lbl_gm0039.Size = New System.Drawing.Size(63, 15)
        Me.Lbl_gm0039.TabIndex = 5
        Me.Lbl_gm0039.Text = "***.***"
        '
        'Pnl_hk0000
        '
        Me.Pnl_hk0000.Controls.Add(Me.Label72)
        Me.Pnl_hk0000.Controls.Add(Me.Lbl_gm0051)
        Me.Pnl_hk0000.Controls.Add(Me.Panel23)
        Me.Pnl_hk0000.Location = New System.Drawing.Point(4, 60)
        Me.Pnl_hk0000.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_hk0000.Name = "Pnl_hk0000"
        Me.Pnl_hk0000.Size = New System.Drawing.Size(596, 91)
        Me.Pnl_hk0000.TabIndex = 6
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(0, 0)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(165, 91)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "応力度"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0051
        '
        Me.Lbl_gm0051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0051.Location = New System.Drawing.Point(164, 0)
        Me.Lbl_gm0051.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm0051.Name = "Lbl_gm0051"
        Me.Lbl_gm0051.Size = New System.Drawing.Size(89, 91)
        Me.Lbl_gm0051.TabIndex = 8
        Me.Lbl_gm0051.Text = "圧縮"
        Me.Lbl_gm0051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Pnl_hk0004)
        Me.Panel23.Controls.Add(Me.Pnl_hk0003)
        Me.Panel23.Location = New System.Drawing.Point(252, 0)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(293, 91)
        Me.Panel23.TabIndex = 10

        Pnl_hk0004.Controls.Add(Lbl_gm0036)
        Pnl_hk0004.Controls.Add(Label57)
        Pnl_hk0004.Controls.Add(Label59)
        Pnl_hk0004.Controls.Add(Lbl_gm0037)
        Pnl_hk0004.Controls.Add(Lbl_gm0038)
        Pnl_hk0004.Location = New System.Drawing.Point(16, 50)
        Pnl_hk0004.Margin = New System.Windows.Forms.Padding(4)
        Pnl_hk0004.Name = "Pnl_hk0004"
        Pnl_hk0004.Size = New System.Drawing.Size(281, 31)
        Pnl_hk0004.TabIndex = 8

        Lbl_gm0036.AutoSize = True
        Lbl_gm0036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0036.Location = New System.Drawing.Point(4, 10)
        Lbl_gm0036.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0036.Name = "Lbl_gm0036"
        Lbl_gm0036.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0036.TabIndex = 11
        Lbl_gm0036.Text = "***.***"

        Label57.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label57.Location = New System.Drawing.Point(243, 5)
        Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(9, 11)
        Label57.TabIndex = 15
        Label57.Text = "2"

        Label59.AutoSize = True
        Label59.Location = New System.Drawing.Point(192, 9)
        Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(67, 15)
        Label59.TabIndex = 14
        Label59.Text = "(N/mm  )"

        Lbl_gm0037.AutoSize = True
        Lbl_gm0037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0037.Location = New System.Drawing.Point(115, 10)
        Lbl_gm0037.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0037.Name = "Lbl_gm0037"
        Lbl_gm0037.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0037.TabIndex = 13
        Lbl_gm0037.Text = "***.***"

        Lbl_gm0038.AutoSize = True
        Lbl_gm0038.Location = New System.Drawing.Point(76, 10)
        Lbl_gm0038.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0038.Name = "Lbl_gm0038"
        Lbl_gm0038.Size = New System.Drawing.Size(22, 15)
        Lbl_gm0038.TabIndex = 12
        Lbl_gm0038.Text = "≦"

        '
        'Pnl_hk0003
        '
        Pnl_hk0003.Controls.Add(Lbl_gm0033)
        Pnl_hk0003.Controls.Add(Lbl_gm0035)
        Pnl_hk0003.Controls.Add(Lbl_gm0034)
        Pnl_hk0003.Controls.Add(Label56)
        Pnl_hk0003.Controls.Add(Label55)
        Pnl_hk0003.Location = New System.Drawing.Point(16, 12)
        Pnl_hk0003.Margin = New System.Windows.Forms.Padding(4)
        Pnl_hk0003.Name = "Pnl_hk0003"
        Pnl_hk0003.Size = New System.Drawing.Size(281, 31)
        Pnl_hk0003.TabIndex = 8
        '
        'Lbl_gm0033
        '
        Lbl_gm0033.AutoSize = True
        Lbl_gm0033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0033.Location = New System.Drawing.Point(4, 10)
        Lbl_gm0033.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0033.Name = "Lbl_gm0033"
        Lbl_gm0033.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0033.TabIndex = 5
        Lbl_gm0033.Text = "***.***"
        '
        'Lbl_gm0035
        '
        Lbl_gm0035.AutoSize = True
        Lbl_gm0035.Location = New System.Drawing.Point(76, 10)
        Lbl_gm0035.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0035.Name = "Lbl_gm0035"
        Lbl_gm0035.Size = New System.Drawing.Size(22, 15)
        Lbl_gm0035.TabIndex = 6
        Lbl_gm0035.Text = "≦"
        '
        'Lbl_gm0034
        '
        Lbl_gm0034.AutoSize = True
        Lbl_gm0034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0034.Location = New System.Drawing.Point(115, 10)
        Lbl_gm0034.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0034.Name = "Lbl_gm0034"
        Lbl_gm0034.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0034.TabIndex = 7
        Lbl_gm0034.Text = "***.***"
        '
        'Label56
        '
        Label56.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label56.Location = New System.Drawing.Point(243, 5)
        Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(9, 11)
        Label56.TabIndex = 10
        Label56.Text = "2"
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(192, 9)
        Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(67, 15)
        Label55.TabIndex = 9
        Label55.Text = "(N/mm  )"
        '
        'Panel25
        '
        Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel25.Controls.Add(Cmb_hk000)
        Panel25.Controls.Add(Label75)
        Panel25.Location = New System.Drawing.Point(486, 4)
        Panel25.Margin = New System.Windows.Forms.Padding(4)
        Panel25.Name = "Panel25"
        Panel25.Size = New System.Drawing.Size(63, 57)
        Panel25.TabIndex = 3
        '
        'Cmb_hk000
        '
        Cmb_hk000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_hk000.FormattingEnabled = True
        Cmb_hk000.Location = New System.Drawing.Point(0, 32)
        Cmb_hk000.Margin = New System.Windows.Forms.Padding(4)
        Cmb_hk000.Name = "Cmb_hk000"
        Cmb_hk000.Size = New System.Drawing.Size(61, 23)
        Cmb_hk000.TabIndex = 6
        '
        'Label75
        '
        Label75.AutoSize = True
        Label75.Location = New System.Drawing.Point(3, 9)
        Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(52, 15)
        Label75.TabIndex = 5
        Label75.Text = "鉄筋径"
        '
        'Lbl_gm0032
        '
        Lbl_gm0032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm0032.Location = New System.Drawing.Point(168, 4)
        Lbl_gm0032.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0032.Name = "Lbl_gm0032"
        Lbl_gm0032.Size = New System.Drawing.Size(319, 57)
        Lbl_gm0032.TabIndex = 4
        Lbl_gm0032.Text = "Label73"
        Lbl_gm0032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0004
        '
        Pnl_gm0004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_gm0004.Controls.Add(Btn_gm019)
        Pnl_gm0004.Controls.Add(Btn_gm018)
        Pnl_gm0004.Controls.Add(Btn_gm017)
        Pnl_gm0004.Controls.Add(Btn_gm016)
        Pnl_gm0004.Controls.Add(Cmb_gm004)
        Pnl_gm0004.Location = New System.Drawing.Point(4, 4)
        Pnl_gm0004.Margin = New System.Windows.Forms.Padding(4)
        Pnl_gm0004.Name = "Pnl_gm0004"
        Pnl_gm0004.Size = New System.Drawing.Size(165, 57)
        Pnl_gm0004.TabIndex = 0
        '
        'Btn_gm019
        '
        Btn_gm019.Location = New System.Drawing.Point(122, 25)
        Btn_gm019.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm019.Name = "Btn_gm019"
        Btn_gm019.Size = New System.Drawing.Size(42, 31)
        Btn_gm019.TabIndex = 8
        Btn_gm019.Text = ">>"
        Btn_gm019.UseVisualStyleBackColor = True
        '
        'Btn_gm018
        '
        Btn_gm018.Location = New System.Drawing.Point(81, 25)
        Btn_gm018.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm018.Name = "Btn_gm018"
        Btn_gm018.Size = New System.Drawing.Size(42, 31)
        Btn_gm018.TabIndex = 7
        Btn_gm018.Text = ">"
        Btn_gm018.UseVisualStyleBackColor = True
        '
        'Btn_gm017
        '
        Btn_gm017.Location = New System.Drawing.Point(40, 25)
        Btn_gm017.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm017.Name = "Btn_gm017"
        Btn_gm017.Size = New System.Drawing.Size(42, 31)
        Btn_gm017.TabIndex = 6
        Btn_gm017.Text = "<"
        Btn_gm017.UseVisualStyleBackColor = True
        '
        'Btn_gm016
        '
        Btn_gm016.Location = New System.Drawing.Point(-1, 25)
        Btn_gm016.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm016.Name = "Btn_gm016"
        Btn_gm016.Size = New System.Drawing.Size(42, 31)
        Btn_gm016.TabIndex = 5
        Btn_gm016.Text = "<<"
        Btn_gm016.UseVisualStyleBackColor = True
        '
        'Cmb_gm004
        '
        Cmb_gm004.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm004.FormattingEnabled = True
        Cmb_gm004.Location = New System.Drawing.Point(-1, -1)
        Cmb_gm004.Margin = New System.Windows.Forms.Padding(4)
        Cmb_gm004.Name = "Cmb_gm004"
        Cmb_gm004.Size = New System.Drawing.Size(164, 23)
        Cmb_gm004.TabIndex = 1
        '
        'Tab_P015
        '
        Tab_P015.Controls.Add(Panel188)
        Tab_P015.Controls.Add(Panel189)
        Tab_P015.Location = New System.Drawing.Point(4, 28)
        Tab_P015.Name = "Tab_P015"
        Tab_P015.Size = New System.Drawing.Size(797, 314)
        Tab_P015.TabIndex = 5
        Tab_P015.Text = "補剛部"
        Tab_P015.UseVisualStyleBackColor = True
        '
        'Panel188
        '
        Panel188.Controls.Add(Btn_gm035)
        Panel188.Controls.Add(Btn_gm034)
        Panel188.Controls.Add(Btn_gm033)
        Panel188.Controls.Add(Btn_gm032)
        Panel188.Controls.Add(Lbl_gmKnt0005)
        Panel188.Location = New System.Drawing.Point(122, 275)
        Panel188.Margin = New System.Windows.Forms.Padding(4)
        Panel188.Name = "Panel188"
        Panel188.Size = New System.Drawing.Size(272, 30)
        Panel188.TabIndex = 10
        '
        'Btn_gm035
        '
        Btn_gm035.Location = New System.Drawing.Point(191, -1)
        Btn_gm035.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm035.Name = "Btn_gm035"
        Btn_gm035.Size = New System.Drawing.Size(42, 31)
        Btn_gm035.TabIndex = 12
        Btn_gm035.Text = ">>"
        Btn_gm035.UseVisualStyleBackColor = True
        '
        'Btn_gm034
        '
        Btn_gm034.Location = New System.Drawing.Point(150, -1)
        Btn_gm034.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm034.Name = "Btn_gm034"
        Btn_gm034.Size = New System.Drawing.Size(42, 31)
        Btn_gm034.TabIndex = 11
        Btn_gm034.Text = ">"
        Btn_gm034.UseVisualStyleBackColor = True
        '
        'Btn_gm033
        '
        Btn_gm033.Location = New System.Drawing.Point(109, -1)
        Btn_gm033.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm033.Name = "Btn_gm033"
        Btn_gm033.Size = New System.Drawing.Size(42, 31)
        Btn_gm033.TabIndex = 10
        Btn_gm033.Text = "<"
        Btn_gm033.UseVisualStyleBackColor = True
        '
        'Btn_gm032
        '
        Btn_gm032.Location = New System.Drawing.Point(68, -1)
        Btn_gm032.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm032.Name = "Btn_gm032"
        Btn_gm032.Size = New System.Drawing.Size(42, 31)
        Btn_gm032.TabIndex = 9
        Btn_gm032.Text = "<<"
        Btn_gm032.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0005
        '
        Lbl_gmKnt0005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gmKnt0005.Location = New System.Drawing.Point(4, 4)
        Lbl_gmKnt0005.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gmKnt0005.Name = "Lbl_gmKnt0005"
        Lbl_gmKnt0005.Size = New System.Drawing.Size(62, 20)
        Lbl_gmKnt0005.TabIndex = 6
        Lbl_gmKnt0005.Text = "14/14"
        Lbl_gmKnt0005.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel189
        '
        Panel189.Controls.Add(Panel190)
        Panel189.Controls.Add(Lbl_gm0071)
        Panel189.Controls.Add(Label31)
        Panel189.Controls.Add(Lbl_gm0070)
        Panel189.Controls.Add(Pnl_gm0005)
        Panel189.Controls.Add(GridofRsltPst00)
        Panel189.Location = New System.Drawing.Point(122, 8)
        Panel189.Margin = New System.Windows.Forms.Padding(4)
        Panel189.Name = "Panel189"
        Panel189.Size = New System.Drawing.Size(553, 258)
        Panel189.TabIndex = 9
        '
        'Panel190
        '
        Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel190.Controls.Add(Lbl_nm0081)
        Panel190.Controls.Add(Lbl_gm0073)
        Panel190.Controls.Add(Lbl_gm0074)
        Panel190.Controls.Add(Lbl_gm0072)
        Panel190.Controls.Add(Lbl_nm0080)
        Panel190.Location = New System.Drawing.Point(256, 60)
        Panel190.Margin = New System.Windows.Forms.Padding(4)
        Panel190.Name = "Panel190"
        Panel190.Size = New System.Drawing.Size(293, 46)
        Panel190.TabIndex = 10
        '
        'Lbl_nm0081
        '
        Lbl_nm0081.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_nm0081.Location = New System.Drawing.Point(242, 9)
        Lbl_nm0081.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm0081.Name = "Lbl_nm0081"
        Lbl_nm0081.Size = New System.Drawing.Size(8, 10)
        Lbl_nm0081.TabIndex = 7
        Lbl_nm0081.Text = "2"
        '
        'Lbl_gm0073
        '
        Lbl_gm0073.AutoSize = True
        Lbl_gm0073.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0073.Location = New System.Drawing.Point(131, 16)
        Lbl_gm0073.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0073.Name = "Lbl_gm0073"
        Lbl_gm0073.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0073.TabIndex = 7
        Lbl_gm0073.Text = "***.***"
        '
        'Lbl_gm0074
        '
        Lbl_gm0074.AutoSize = True
        Lbl_gm0074.Location = New System.Drawing.Point(92, 16)
        Lbl_gm0074.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0074.Name = "Lbl_gm0074"
        Lbl_gm0074.Size = New System.Drawing.Size(22, 15)
        Lbl_gm0074.TabIndex = 6
        Lbl_gm0074.Text = "≦"
        '
        'Lbl_gm0072
        '
        Lbl_gm0072.AutoSize = True
        Lbl_gm0072.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl_gm0072.Location = New System.Drawing.Point(20, 16)
        Lbl_gm0072.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0072.Name = "Lbl_gm0072"
        Lbl_gm0072.Size = New System.Drawing.Size(63, 15)
        Lbl_gm0072.TabIndex = 5
        Lbl_gm0072.Text = "***.***"
        '
        'Lbl_nm0080
        '
        Lbl_nm0080.AutoSize = True
        Lbl_nm0080.Location = New System.Drawing.Point(197, 14)
        Lbl_nm0080.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_nm0080.Name = "Lbl_nm0080"
        Lbl_nm0080.Size = New System.Drawing.Size(62, 15)
        Lbl_nm0080.TabIndex = 9
        Lbl_nm0080.Text = "(N/mm )"
        '
        'Lbl_gm0071
        '
        Lbl_gm0071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm0071.Location = New System.Drawing.Point(168, 60)
        Lbl_gm0071.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0071.Name = "Lbl_gm0071"
        Lbl_gm0071.Size = New System.Drawing.Size(89, 46)
        Lbl_gm0071.TabIndex = 8
        Lbl_gm0071.Text = "圧縮"
        Lbl_gm0071.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label31.Location = New System.Drawing.Point(4, 60)
        Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(165, 46)
        Label31.TabIndex = 5
        Label31.Text = "応力度"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0070
        '
        Lbl_gm0070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl_gm0070.Location = New System.Drawing.Point(168, 4)
        Lbl_gm0070.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl_gm0070.Name = "Lbl_gm0070"
        Lbl_gm0070.Size = New System.Drawing.Size(381, 57)
        Lbl_gm0070.TabIndex = 4
        Lbl_gm0070.Text = "Label1"
        Lbl_gm0070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0005
        '
        Pnl_gm0005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_gm0005.Controls.Add(Btn_gm031)
        Pnl_gm0005.Controls.Add(Btn_gm030)
        Pnl_gm0005.Controls.Add(Btn_gm029)
        Pnl_gm0005.Controls.Add(Btn_gm028)
        Pnl_gm0005.Controls.Add(Cmb_gm005)
        Pnl_gm0005.Location = New System.Drawing.Point(4, 4)
        Pnl_gm0005.Margin = New System.Windows.Forms.Padding(4)
        Pnl_gm0005.Name = "Pnl_gm0005"
        Pnl_gm0005.Size = New System.Drawing.Size(165, 57)
        Pnl_gm0005.TabIndex = 0
        '
        'Btn_gm031
        '
        Btn_gm031.Location = New System.Drawing.Point(122, 25)
        Btn_gm031.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm031.Name = "Btn_gm031"
        Btn_gm031.Size = New System.Drawing.Size(42, 31)
        Btn_gm031.TabIndex = 8
        Btn_gm031.Text = ">>"
        Btn_gm031.UseVisualStyleBackColor = True
        '
        'Btn_gm030
        '
        Btn_gm030.Location = New System.Drawing.Point(81, 25)
        Btn_gm030.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm030.Name = "Btn_gm030"
        Btn_gm030.Size = New System.Drawing.Size(42, 31)
        Btn_gm030.TabIndex = 7
        Btn_gm030.Text = ">"
        Btn_gm030.UseVisualStyleBackColor = True
        '
        'Btn_gm029
        '
        Btn_gm029.Location = New System.Drawing.Point(40, 25)
        Btn_gm029.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm029.Name = "Btn_gm029"
        Btn_gm029.Size = New System.Drawing.Size(42, 31)
        Btn_gm029.TabIndex = 6
        Btn_gm029.Text = "<"
        Btn_gm029.UseVisualStyleBackColor = True
        '
        'Btn_gm028
        '
        Btn_gm028.Location = New System.Drawing.Point(-1, 25)
        Btn_gm028.Margin = New System.Windows.Forms.Padding(4)
        Btn_gm028.Name = "Btn_gm028"
        Btn_gm028.Size = New System.Drawing.Size(42, 31)
        Btn_gm028.TabIndex = 5
        Btn_gm028.Text = "<<"
        Btn_gm028.UseVisualStyleBackColor = True
        '
        'Cmb_gm005
        '
        Cmb_gm005.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm005.FormattingEnabled = True
        Cmb_gm005.Location = New System.Drawing.Point(-1, -1)
        Cmb_gm005.Margin = New System.Windows.Forms.Padding(4)
        Cmb_gm005.Name = "Cmb_gm005"
        Cmb_gm005.Size = New System.Drawing.Size(164, 23)
        Cmb_gm005.TabIndex = 1

        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'GridofRsltPst00
        '
        Me.GridofRsltPst00.AEC_Cell_Col_Flg = True
        Me.GridofRsltPst00.AEC_Cell_EditFlg = True
        Me.GridofRsltPst00.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRsltPst00.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRsltPst00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRsltPst00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRsltPst00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRsltPst00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRsltPst00.AEC_EnterFlg = False
        Me.GridofRsltPst00.AEC_GridName = ""
        Me.GridofRsltPst00.AEC_Gyo_CFlg = False
        Me.GridofRsltPst00.AEC_Gyo_Nmax = 0
        Me.GridofRsltPst00.AEC_HelpMsgCtl = Nothing
        Me.GridofRsltPst00.AEC_HelpMsgFlag = False
        Me.GridofRsltPst00.Aec_Img_Click_Flg = True
        Me.GridofRsltPst00.AEC_Img_Enb_Change = 0
        Me.GridofRsltPst00.AEC_KeyCmdDelFlg = False
        Me.GridofRsltPst00.AEC_LeaveEv_Flg = 0
        Me.GridofRsltPst00.AEC_LineMenuFlag = False
        Me.GridofRsltPst00.AEC_LineNoFlag = False
        Me.GridofRsltPst00.AEC_ReadOnly_Flg = False
        Me.GridofRsltPst00.AEC_RowCount = 0
        Me.GridofRsltPst00.AEC_SelectCellColor_Flg = False
        Me.GridofRsltPst00.AEC_Txt_Enb_Change = 0
        Me.GridofRsltPst00.AllowUserToAddRows = False
        Me.GridofRsltPst00.AllowUserToDeleteRows = False
        Me.GridofRsltPst00.AllowUserToResizeColumns = False
        Me.GridofRsltPst00.AllowUserToResizeRows = False
        Me.GridofRsltPst00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofRsltPst00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRsltPst00.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofRsltPst00.Location = New System.Drawing.Point(4, 105)
        Me.GridofRsltPst00.Name = "GridofRsltPst00"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRsltPst00.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofRsltPst00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRsltPst00.RowTemplate.Height = 18
        Me.GridofRsltPst00.ShowCellToolTips = False
        Me.GridofRsltPst00.Size = New System.Drawing.Size(165, 150)
        Me.GridofRsltPst00.TabIndex = 12
        '
        'GridofRslt00
        '
        Me.GridofRslt00.AEC_Cell_Col_Flg = True
        Me.GridofRslt00.AEC_Cell_EditFlg = True
        Me.GridofRslt00.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRslt00.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRslt00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt00.AEC_EnterFlg = False
        Me.GridofRslt00.AEC_GridName = ""
        Me.GridofRslt00.AEC_Gyo_CFlg = False
        Me.GridofRslt00.AEC_Gyo_Nmax = 0
        Me.GridofRslt00.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt00.AEC_HelpMsgFlag = False
        Me.GridofRslt00.Aec_Img_Click_Flg = True
        Me.GridofRslt00.AEC_Img_Enb_Change = 0
        Me.GridofRslt00.AEC_KeyCmdDelFlg = False
        Me.GridofRslt00.AEC_LeaveEv_Flg = 0
        Me.GridofRslt00.AEC_LineMenuFlag = False
        Me.GridofRslt00.AEC_LineNoFlag = False
        Me.GridofRslt00.AEC_ReadOnly_Flg = False
        Me.GridofRslt00.AEC_RowCount = 0
        Me.GridofRslt00.AEC_SelectCellColor_Flg = False
        Me.GridofRslt00.AEC_Txt_Enb_Change = 0
        Me.GridofRslt00.AllowUserToAddRows = False
        Me.GridofRslt00.AllowUserToDeleteRows = False
        Me.GridofRslt00.AllowUserToResizeColumns = False
        Me.GridofRslt00.AllowUserToResizeRows = False
        Me.GridofRslt00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofRslt00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt00.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofRslt00.Location = New System.Drawing.Point(2, 8)
        Me.GridofRslt00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofRslt00.Name = "GridofRslt00"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt00.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofRslt00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt00.RowTemplate.Height = 18
        Me.GridofRslt00.ShowCellToolTips = False
        Me.GridofRslt00.Size = New System.Drawing.Size(819, 194)
        Me.GridofRslt00.TabIndex = 0


        'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
        'Windows フォーム デザイナーを使用して変更できます。  
        'コード エディターを使って変更しないでください。
        'frmRslt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 635)
        Me.Controls.Add(Me.Tab_Rslt)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmR_KntJkn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検討結果一覧"
        Me.Tab_Rslt.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P010.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Pnl_ys000.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Pnl_gm0000.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Tab_P011.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Pnl_kt_base.ResumeLayout(False)
        Me.Pnl_kt0002.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Pnl_kt0001.ResumeLayout(False)
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Pnl_kt0000.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Pnl_gm0001.ResumeLayout(False)
        Me.Tab_P012.ResumeLayout(False)
        Me.Panel82.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Pnl_gm0011.ResumeLayout(False)
        Me.Pnl_gm0011.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel145.PerformLayout()
        Me.Pnl_gm0010.ResumeLayout(False)
        Me.Pnl_gm0010.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel120.ResumeLayout(False)
        Me.Panel120.PerformLayout()
        Me.Pnl_gm0002.ResumeLayout(False)
        Me.Tab_P013.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Pnl_gm0003.ResumeLayout(False)
        Me.Tab_P014.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Pnl_hk_base.ResumeLayout(False)
        Me.Pnl_hk0002.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Pnl_hk0001.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Pnl_hk0000.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Pnl_hk0004.ResumeLayout(False)
        Me.Pnl_hk0004.PerformLayout()
        Me.Pnl_hk0003.ResumeLayout(False)
        Me.Pnl_hk0003.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Pnl_gm0004.ResumeLayout(False)
        Me.Tab_P015.ResumeLayout(False)
        Me.Panel188.ResumeLayout(False)
        Me.Panel189.ResumeLayout(False)
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Pnl_gm0005.ResumeLayout(False)
        CType(Me.GridofRsltPst00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofRslt00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
