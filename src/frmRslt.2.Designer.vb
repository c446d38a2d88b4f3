Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P040 = New System.Windows.Forms.TabPage()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Btn_gm323 = New System.Windows.Forms.Button()
        Me.Btn_gm322 = New System.Windows.Forms.Button()
        Me.Btn_gm321 = New System.Windows.Forms.Button()
        Me.Btn_gm320 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt3000 = New System.Windows.Forms.Label()
        Me.Panel139 = New System.Windows.Forms.Panel()
        Me.Pnl_ys300 = New System.Windows.Forms.Panel()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Panel141 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3018 = New System.Windows.Forms.Label()
        Me.Lbl_gm3014 = New System.Windows.Forms.Label()
        Me.Lbl_gm3015 = New System.Windows.Forms.Label()
        Me.Lbl_gm3013 = New System.Windows.Forms.Label()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.Panel142 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3017 = New System.Windows.Forms.Label()
        Me.Lbl_gm3011 = New System.Windows.Forms.Label()
        Me.Lbl_gm3012 = New System.Windows.Forms.Label()
        Me.Lbl_gm3010 = New System.Windows.Forms.Label()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.Panel143 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3016 = New System.Windows.Forms.Label()
        Me.Lbl_gm3008 = New System.Windows.Forms.Label()
        Me.Lbl_gm3009 = New System.Windows.Forms.Label()
        Me.Lbl_gm3007 = New System.Windows.Forms.Label()
        Me.Panel144 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3001 = New System.Windows.Forms.Label()
        Me.Lbl_gm3003 = New System.Windows.Forms.Label()
        Me.Lbl_gm3004 = New System.Windows.Forms.Label()
        Me.Lbl_gm3002 = New System.Windows.Forms.Label()
        Me.Lbl_nm3000 = New System.Windows.Forms.Label()
        Me.Lbl_gm3006 = New System.Windows.Forms.Label()
        Me.Lbl_gm3001 = New System.Windows.Forms.Label()
        Me.Label436 = New System.Windows.Forms.Label()
        Me.Label437 = New System.Windows.Forms.Label()
        Me.Label438 = New System.Windows.Forms.Label()
        Me.Lbl_gm3000 = New System.Windows.Forms.Label()
        Me.Pnl_gm3000 = New System.Windows.Forms.Panel()
        Me.Btn_gm303 = New System.Windows.Forms.Button()
        Me.Btn_gm302 = New System.Windows.Forms.Button()
        Me.Btn_gm301 = New System.Windows.Forms.Button()
        Me.Btn_gm300 = New System.Windows.Forms.Button()
        Me.Cmb_gm300 = New System.Windows.Forms.ComboBox()
        Me.Panel146 = New System.Windows.Forms.Panel()
        Me.Label440 = New System.Windows.Forms.Label()
        Me.Lbl_gm3005 = New System.Windows.Forms.Label()
        Me.Tab_P041 = New System.Windows.Forms.TabPage()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Btn_gm327 = New System.Windows.Forms.Button()
        Me.Btn_gm326 = New System.Windows.Forms.Button()
        Me.Btn_gm325 = New System.Windows.Forms.Button()
        Me.Btn_gm324 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt3001 = New System.Windows.Forms.Label()
        Me.Panel147 = New System.Windows.Forms.Panel()
        Me.Pnl_kt3001 = New System.Windows.Forms.Panel()
        Me.Panel149 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3033 = New System.Windows.Forms.Label()
        Me.Lbl_nm3031 = New System.Windows.Forms.Label()
        Me.Lbl_gk3016 = New System.Windows.Forms.Label()
        Me.Lbl_gk3015 = New System.Windows.Forms.Label()
        Me.Lbl_gk3017 = New System.Windows.Forms.Label()
        Me.Lbl_nm3030 = New System.Windows.Forms.Label()
        Me.Lbl_nm3032 = New System.Windows.Forms.Label()
        Me.Panel150 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3029 = New System.Windows.Forms.Label()
        Me.Lbl_nm3028 = New System.Windows.Forms.Label()
        Me.Lbl_nm3027 = New System.Windows.Forms.Label()
        Me.Lbl_gk3013 = New System.Windows.Forms.Label()
        Me.Lbl_gk3012 = New System.Windows.Forms.Label()
        Me.Lbl_gk3014 = New System.Windows.Forms.Label()
        Me.Lbl_nm3026 = New System.Windows.Forms.Label()
        Me.Label456 = New System.Windows.Forms.Label()
        Me.Label457 = New System.Windows.Forms.Label()
        Me.Label458 = New System.Windows.Forms.Label()
        Me.Panel151 = New System.Windows.Forms.Panel()
        Me.Lbl_gk3001 = New System.Windows.Forms.Label()
        Me.Lbl_gk3000 = New System.Windows.Forms.Label()
        Me.Lbl_gk3002 = New System.Windows.Forms.Label()
        Me.Lbl_nm3020 = New System.Windows.Forms.Label()
        Me.Panel152 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3025 = New System.Windows.Forms.Label()
        Me.Lbl_gk3010 = New System.Windows.Forms.Label()
        Me.Lbl_gk3009 = New System.Windows.Forms.Label()
        Me.Lbl_gk3011 = New System.Windows.Forms.Label()
        Me.Lbl_nm3024 = New System.Windows.Forms.Label()
        Me.Label468 = New System.Windows.Forms.Label()
        Me.Label469 = New System.Windows.Forms.Label()
        Me.Panel153 = New System.Windows.Forms.Panel()
        Me.Lbl_gk3004 = New System.Windows.Forms.Label()
        Me.Lbl_gk3003 = New System.Windows.Forms.Label()
        Me.Lbl_gk3005 = New System.Windows.Forms.Label()
        Me.Lbl_nm3021 = New System.Windows.Forms.Label()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3023 = New System.Windows.Forms.Label()
        Me.Lbl_gk3007 = New System.Windows.Forms.Label()
        Me.Lbl_gk3006 = New System.Windows.Forms.Label()
        Me.Lbl_gk3008 = New System.Windows.Forms.Label()
        Me.Lbl_nm3022 = New System.Windows.Forms.Label()
        Me.Pnl_kt3000 = New System.Windows.Forms.Panel()
        Me.Lbl_ky3000 = New System.Windows.Forms.Label()
        Me.Panel162 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3063 = New System.Windows.Forms.Label()
        Me.Lbl_ky3005 = New System.Windows.Forms.Label()
        Me.Lbl_ky3006 = New System.Windows.Forms.Label()
        Me.Lbl_ky3004 = New System.Windows.Forms.Label()
        Me.Lbl_nm3062 = New System.Windows.Forms.Label()
        Me.Label510 = New System.Windows.Forms.Label()
        Me.Label511 = New System.Windows.Forms.Label()
        Me.Panel163 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3061 = New System.Windows.Forms.Label()
        Me.Lbl_ky3002 = New System.Windows.Forms.Label()
        Me.Lbl_ky3003 = New System.Windows.Forms.Label()
        Me.Lbl_ky3001 = New System.Windows.Forms.Label()
        Me.Lbl_nm3060 = New System.Windows.Forms.Label()
        Me.Label517 = New System.Windows.Forms.Label()
        Me.Panel164 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3071 = New System.Windows.Forms.Label()
        Me.Lbl_ky3017 = New System.Windows.Forms.Label()
        Me.Lbl_ky3018 = New System.Windows.Forms.Label()
        Me.Lbl_ky3016 = New System.Windows.Forms.Label()
        Me.Lbl_nm3070 = New System.Windows.Forms.Label()
        Me.Label523 = New System.Windows.Forms.Label()
        Me.Label524 = New System.Windows.Forms.Label()
        Me.Panel165 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3069 = New System.Windows.Forms.Label()
        Me.Lbl_ky3014 = New System.Windows.Forms.Label()
        Me.Lbl_ky3015 = New System.Windows.Forms.Label()
        Me.Lbl_ky3013 = New System.Windows.Forms.Label()
        Me.Lbl_nm3068 = New System.Windows.Forms.Label()
        Me.Label530 = New System.Windows.Forms.Label()
        Me.Panel166 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3067 = New System.Windows.Forms.Label()
        Me.Lbl_ky3011 = New System.Windows.Forms.Label()
        Me.Lbl_ky3010 = New System.Windows.Forms.Label()
        Me.Lbl_ky3012 = New System.Windows.Forms.Label()
        Me.Lbl_nm3066 = New System.Windows.Forms.Label()
        Me.Label536 = New System.Windows.Forms.Label()
        Me.Panel167 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3065 = New System.Windows.Forms.Label()
        Me.Lbl_ky3008 = New System.Windows.Forms.Label()
        Me.Lbl_ky3007 = New System.Windows.Forms.Label()
        Me.Lbl_ky3009 = New System.Windows.Forms.Label()
        Me.Lbl_nm3064 = New System.Windows.Forms.Label()
        Me.Pnl_kt3002 = New System.Windows.Forms.Panel()
        Me.Label479 = New System.Windows.Forms.Label()
        Me.Panel0 = New System.Windows.Forms.Panel()
        Me.Lbl_gH3013 = New System.Windows.Forms.Label()
        Me.Lbl_gH3012 = New System.Windows.Forms.Label()
        Me.Lbl_gH3014 = New System.Windows.Forms.Label()
        Me.Lbl_nm3044 = New System.Windows.Forms.Label()
        Me.Label484 = New System.Windows.Forms.Label()
        Me.Label485 = New System.Windows.Forms.Label()
        Me.Panel157 = New System.Windows.Forms.Panel()
        Me.Lbl_gH3001 = New System.Windows.Forms.Label()
        Me.Lbl_gH3000 = New System.Windows.Forms.Label()
        Me.Lbl_gH3002 = New System.Windows.Forms.Label()
        Me.Lbl_nm3040 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lbl_gH3010 = New System.Windows.Forms.Label()
        Me.Lbl_gH3009 = New System.Windows.Forms.Label()
        Me.Lbl_gH3011 = New System.Windows.Forms.Label()
        Me.Lbl_nm3043 = New System.Windows.Forms.Label()
        Me.Label494 = New System.Windows.Forms.Label()
        Me.Label495 = New System.Windows.Forms.Label()
        Me.Panel159 = New System.Windows.Forms.Panel()
        Me.Lbl_gH3004 = New System.Windows.Forms.Label()
        Me.Lbl_gH3003 = New System.Windows.Forms.Label()
        Me.Lbl_gH3005 = New System.Windows.Forms.Label()
        Me.Lbl_nm3041 = New System.Windows.Forms.Label()
        Me.Panel160 = New System.Windows.Forms.Panel()
        Me.Lbl_gH3007 = New System.Windows.Forms.Label()
        Me.Lbl_gH3006 = New System.Windows.Forms.Label()
        Me.Lbl_gH3008 = New System.Windows.Forms.Label()
        Me.Lbl_nm3042 = New System.Windows.Forms.Label()
        Me.Lbl_gm3020 = New System.Windows.Forms.Label()
        Me.Pnl_gm3001 = New System.Windows.Forms.Panel()
        Me.Btn_gm307 = New System.Windows.Forms.Button()
        Me.Btn_gm306 = New System.Windows.Forms.Button()
        Me.Btn_gm305 = New System.Windows.Forms.Button()
        Me.Btn_gm304 = New System.Windows.Forms.Button()
        Me.Cmb_gm301 = New System.Windows.Forms.ComboBox()
        Me.Tab_P042 = New System.Windows.Forms.TabPage()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.Lbl_gmKnt3002 = New System.Windows.Forms.Label()
        Me.Panel169 = New System.Windows.Forms.Panel()
        Me.Panel170 = New System.Windows.Forms.Panel()
        Me.Pnl_gm3011 = New System.Windows.Forms.Panel()
        Me.Panel178 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3064 = New System.Windows.Forms.Label()
        Me.Lbl_nm3048 = New System.Windows.Forms.Label()
        Me.Lbl_gm3063 = New System.Windows.Forms.Label()
        Me.Lbl_gm3065 = New System.Windows.Forms.Label()
        Me.Panel182 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3067 = New System.Windows.Forms.Label()
        Me.Lbl_gm3066 = New System.Windows.Forms.Label()
        Me.Lbl_nm3047 = New System.Windows.Forms.Label()
        Me.Lbl_gm3068 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Pnl_gm3010 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel171 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3023 = New System.Windows.Forms.Label()
        Me.Lbl_nm3046 = New System.Windows.Forms.Label()
        Me.Lbl_gm3022 = New System.Windows.Forms.Label()
        Me.Lbl_gm3024 = New System.Windows.Forms.Label()
        Me.Panel130 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3061 = New System.Windows.Forms.Label()
        Me.Lbl_gm3060 = New System.Windows.Forms.Label()
        Me.Lbl_gm3062 = New System.Windows.Forms.Label()
        Me.Lbl_nm3045 = New System.Windows.Forms.Label()
        Me.Lbl_gm3021 = New System.Windows.Forms.Label()
        Me.Pnl_gm3002 = New System.Windows.Forms.Panel()
        Me.Btn_gm311 = New System.Windows.Forms.Button()
        Me.Btn_gm310 = New System.Windows.Forms.Button()
        Me.Btn_gm309 = New System.Windows.Forms.Button()
        Me.Btn_gm308 = New System.Windows.Forms.Button()
        Me.Cmb_gm302 = New System.Windows.Forms.ComboBox()
        Me.Tab_P043 = New System.Windows.Forms.TabPage()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.Lbl_gmKnt3003 = New System.Windows.Forms.Label()
        Me.Panel173 = New System.Windows.Forms.Panel()
        Me.Panel174 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3054 = New System.Windows.Forms.Label()
        Me.Lbl_nm3053 = New System.Windows.Forms.Label()
        Me.Lbl_nm3055 = New System.Windows.Forms.Label()
        Me.Lbl_gm3030 = New System.Windows.Forms.Label()
        Me.Lbl_gm3031 = New System.Windows.Forms.Label()
        Me.Lbl_gm3029 = New System.Windows.Forms.Label()
        Me.Panel175 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3051 = New System.Windows.Forms.Label()
        Me.Lbl_nm3050 = New System.Windows.Forms.Label()
        Me.Lbl_nm3052 = New System.Windows.Forms.Label()
        Me.Lbl_gm3027 = New System.Windows.Forms.Label()
        Me.Lbl_gm3028 = New System.Windows.Forms.Label()
        Me.Lbl_gm3026 = New System.Windows.Forms.Label()
        Me.Lbl_gm3025 = New System.Windows.Forms.Label()
        Me.Pnl_gm3003 = New System.Windows.Forms.Panel()
        Me.Btn_gm315 = New System.Windows.Forms.Button()
        Me.Btn_gm314 = New System.Windows.Forms.Button()
        Me.Btn_gm313 = New System.Windows.Forms.Button()
        Me.Btn_gm312 = New System.Windows.Forms.Button()
        Me.Cmb_gm303 = New System.Windows.Forms.ComboBox()
        Me.Tab_P044 = New System.Windows.Forms.TabPage()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Btn_gm339 = New System.Windows.Forms.Button()
        Me.Btn_gm338 = New System.Windows.Forms.Button()
        Me.Btn_gm337 = New System.Windows.Forms.Button()
        Me.Btn_gm336 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt3004 = New System.Windows.Forms.Label()
        Me.Panel177 = New System.Windows.Forms.Panel()
        Me.Pnl_hk3002 = New System.Windows.Forms.Panel()
        Me.Label589 = New System.Windows.Forms.Label()
        Me.Panel181 = New System.Windows.Forms.Panel()
        Me.Label572 = New System.Windows.Forms.Label()
        Me.Lbl_gm3049 = New System.Windows.Forms.Label()
        Me.Lbl_gm3050 = New System.Windows.Forms.Label()
        Me.Lbl_gm3048 = New System.Windows.Forms.Label()
        Me.Label595 = New System.Windows.Forms.Label()
        Me.Panel184 = New System.Windows.Forms.Panel()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Lbl_gm3046 = New System.Windows.Forms.Label()
        Me.Lbl_gm3047 = New System.Windows.Forms.Label()
        Me.Lbl_gm3045 = New System.Windows.Forms.Label()
        Me.Label588 = New System.Windows.Forms.Label()
        Me.Pnl_hk3001 = New System.Windows.Forms.Panel()
        Me.Panel179 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3043 = New System.Windows.Forms.Label()
        Me.Lbl_gm3044 = New System.Windows.Forms.Label()
        Me.Lbl_gm3042 = New System.Windows.Forms.Label()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.Lbl_gm3053 = New System.Windows.Forms.Label()
        Me.Lbl_gm3052 = New System.Windows.Forms.Label()
        Me.Label568 = New System.Windows.Forms.Label()
        Me.Panel180 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3040 = New System.Windows.Forms.Label()
        Me.Lbl_gm3041 = New System.Windows.Forms.Label()
        Me.Lbl_gm3039 = New System.Windows.Forms.Label()
        Me.Pnl_hk3000 = New System.Windows.Forms.Panel()
        Me.Label576 = New System.Windows.Forms.Label()
        Me.Lbl_gm3051 = New System.Windows.Forms.Label()
        Me.Panel183 = New System.Windows.Forms.Panel()
        Me.Pnl_hk3004 = New System.Windows.Forms.Panel()
        Me.Label578 = New System.Windows.Forms.Label()
        Me.Lbl_gm3036 = New System.Windows.Forms.Label()
        Me.Label579 = New System.Windows.Forms.Label()
        Me.Lbl_gm3037 = New System.Windows.Forms.Label()
        Me.Lbl_gm3038 = New System.Windows.Forms.Label()
        Me.Pnl_hk3003 = New System.Windows.Forms.Panel()
        Me.Lbl_gm3033 = New System.Windows.Forms.Label()
        Me.Lbl_gm3035 = New System.Windows.Forms.Label()
        Me.Lbl_gm3034 = New System.Windows.Forms.Label()
        Me.Label583 = New System.Windows.Forms.Label()
        Me.Label584 = New System.Windows.Forms.Label()
        Me.Panel185 = New System.Windows.Forms.Panel()
        Me.Cmb_hk003 = New System.Windows.Forms.ComboBox()
        Me.Label594 = New System.Windows.Forms.Label()
        Me.Lbl_gm3032 = New System.Windows.Forms.Label()
        Me.Pnl_gm3004 = New System.Windows.Forms.Panel()
        Me.Btn_gm319 = New System.Windows.Forms.Button()
        Me.Btn_gm318 = New System.Windows.Forms.Button()
        Me.Btn_gm317 = New System.Windows.Forms.Button()
        Me.Btn_gm316 = New System.Windows.Forms.Button()
        Me.Cmb_gm304 = New System.Windows.Forms.ComboBox()
        Me.Tab_P045 = New System.Windows.Forms.TabPage()
        Me.Panel148 = New System.Windows.Forms.Panel()
        Me.Btn_gm335 = New System.Windows.Forms.Button()
        Me.Btn_gm334 = New System.Windows.Forms.Button()
        Me.Btn_gm333 = New System.Windows.Forms.Button()
        Me.Btn_gm332 = New System.Windows.Forms.Button()
        Me.Lbl_gmKnt3005 = New System.Windows.Forms.Label()
        Me.Panel155 = New System.Windows.Forms.Panel()
        Me.Panel156 = New System.Windows.Forms.Panel()
        Me.Lbl_nm3081 = New System.Windows.Forms.Label()
        Me.Lbl_gm3073 = New System.Windows.Forms.Label()
        Me.Lbl_gm3074 = New System.Windows.Forms.Label()
        Me.Lbl_gm3072 = New System.Windows.Forms.Label()
        Me.Lbl_nm3080 = New System.Windows.Forms.Label()
        Me.Lbl_gm3071 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Lbl_gm3070 = New System.Windows.Forms.Label()
        Me.Pnl_gm3005 = New System.Windows.Forms.Panel()
        Me.Btn_gm331 = New System.Windows.Forms.Button()
        Me.Btn_gm330 = New System.Windows.Forms.Button()
        Me.Btn_gm329 = New System.Windows.Forms.Button()
        Me.Btn_gm328 = New System.Windows.Forms.Button()
        Me.Cmb_gm305 = New System.Windows.Forms.ComboBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Btn_gm0028 = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.GridofRsltPst00 = New Wellerex.AEC_GRID()
        Me.GridofRslt00 = New Wellerex.AEC_GRID()
        Me.GridofRsltPst01 = New Wellerex.AEC_GRID()
        Me.GridofRslt01 = New Wellerex.AEC_GRID()
        Me.GridofRsltPst02 = New Wellerex.AEC_GRID()
        Me.GridofRslt02 = New Wellerex.AEC_GRID()
        Me.GridofRsltPst03 = New Wellerex.AEC_GRID()
        Me.GridofRslt03 = New Wellerex.AEC_GRID()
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
        Me.Panel6.SuspendLayout()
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
        Me.Panel21.SuspendLayout()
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
        Me.Tab_P001.SuspendLayout()
        Me.Tab_C001.SuspendLayout()
        Me.Tab_P020.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Pnl_ys100.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Pnl_gm1000.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Tab_P021.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Pnl_kt1001.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Pnl_kt1000.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Pnl_kt1002.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Pnl_gm1001.SuspendLayout()
        Me.Tab_P022.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Pnl_gm1011.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel168.SuspendLayout()
        Me.Pnl_gm1010.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Pnl_gm1002.SuspendLayout()
        Me.Tab_P023.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Pnl_gm1003.SuspendLayout()
        Me.Tab_P024.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Pnl_hk1000.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Pnl_hk1004.SuspendLayout()
        Me.Pnl_hk1003.SuspendLayout()
        Me.Pnl_hk1002.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Pnl_hk1001.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Pnl_gm1004.SuspendLayout()
        Me.Tab_P025.SuspendLayout()
        Me.Panel192.SuspendLayout()
        Me.Panel193.SuspendLayout()
        Me.Panel194.SuspendLayout()
        Me.Pnl_gm1005.SuspendLayout()
        Me.Tab_P002.SuspendLayout()
        Me.Tab_C002.SuspendLayout()
        Me.Tab_P030.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Pnl_ys200.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Pnl_gm2000.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Tab_P031.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Pnl_kt2001.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Pnl_kt2000.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel117.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Pnl_kt2002.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Pnl_gm2001.SuspendLayout()
        Me.Tab_P032.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Pnl_gm2011.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel176.SuspendLayout()
        Me.Pnl_gm2010.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Pnl_gm2002.SuspendLayout()
        Me.Tab_P033.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.Pnl_gm2003.SuspendLayout()
        Me.Tab_P034.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.Pnl_hk2002.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Panel136.SuspendLayout()
        Me.Pnl_hk2001.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Pnl_hk2000.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Pnl_hk2004.SuspendLayout()
        Me.Pnl_hk2003.SuspendLayout()
        Me.Panel137.SuspendLayout()
        Me.Pnl_gm2004.SuspendLayout()
        Me.Tab_P035.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel138.SuspendLayout()
        Me.Panel186.SuspendLayout()
        Me.Pnl_gm2005.SuspendLayout()
        Me.Tab_P003.SuspendLayout()
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P040.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel139.SuspendLayout()
        Me.Pnl_ys300.SuspendLayout()
        Me.Panel141.SuspendLayout()
        Me.Panel142.SuspendLayout()
        Me.Panel143.SuspendLayout()
        Me.Panel144.SuspendLayout()
        Me.Pnl_gm3000.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Tab_P041.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel147.SuspendLayout()
        Me.Pnl_kt3001.SuspendLayout()
        Me.Panel149.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.Pnl_kt3000.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel163.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.Panel165.SuspendLayout()
        Me.Panel166.SuspendLayout()
        Me.Panel167.SuspendLayout()
        Me.Pnl_kt3002.SuspendLayout()
        Me.Panel0.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Pnl_gm3001.SuspendLayout()
        Me.Tab_P042.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel169.SuspendLayout()
        Me.Panel170.SuspendLayout()
        Me.Pnl_gm3011.SuspendLayout()
        Me.Panel178.SuspendLayout()
        Me.Panel182.SuspendLayout()
        Me.Pnl_gm3010.SuspendLayout()
        Me.Panel171.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Pnl_gm3002.SuspendLayout()
        Me.Tab_P043.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel173.SuspendLayout()
        Me.Panel174.SuspendLayout()
        Me.Panel175.SuspendLayout()
        Me.Pnl_gm3003.SuspendLayout()
        Me.Tab_P044.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel177.SuspendLayout()
        Me.Pnl_hk3002.SuspendLayout()
        Me.Panel181.SuspendLayout()
        Me.Panel184.SuspendLayout()
        Me.Pnl_hk3001.SuspendLayout()
        Me.Panel179.SuspendLayout()
        Me.Panel180.SuspendLayout()
        Me.Pnl_hk3000.SuspendLayout()
        Me.Panel183.SuspendLayout()
        Me.Pnl_hk3004.SuspendLayout()
        Me.Pnl_hk3003.SuspendLayout()
        Me.Panel185.SuspendLayout()
        Me.Pnl_gm3004.SuspendLayout()
        Me.Tab_P045.SuspendLayout()
        Me.Panel148.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Pnl_gm3005.SuspendLayout()
        CType(Me.GridofRsltPst00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRslt00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRsltPst01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRslt01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRsltPst02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRslt02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRsltPst03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofRslt03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_Rslt
        '
        Me.Tab_Rslt.Controls.Add(Me.Tab_P000)
        Me.Tab_Rslt.Controls.Add(Me.Tab_P001)
        Me.Tab_Rslt.Controls.Add(Me.Tab_P002)
        Me.Tab_Rslt.Controls.Add(Me.Tab_P003)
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
        Me.Tab_P011.Controls.Add(Me.Panel6)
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
    End Sub

End Class
