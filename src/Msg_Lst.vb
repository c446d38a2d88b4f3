' Supplies the help layer for the input screens. Set_HelpName builds file URLs and plain paths to
' the PDF manuals under PIR_PATH, fills the HlpNm table of page links, sets fixed page-number
' globals, and switches the current drive and directory, so it must run before any of those values
' are read. Disp_Msg returns a one-line Japanese hint for a control: TabIndex picks a per-tab
' helper, and that helper picks a message by sw and Index, returning an empty string when nothing
' matches. Set_Type_Number turns an event sender into the small control-type code used as sw.
' FindExecutableFile reports the xdg-open path used to open files, or an empty string when that
' program is absent.
Imports System.Text
Imports System.Runtime.InteropServices

''' <summary>
''' Because this is a Module, every Public field here is one program-wide value. Set_HelpName
''' overwrites these fields on each call, and nothing in this module resets them in between.
''' </summary>
Module Msg_Lst

    '修正① 2017-06-05
    Public HlpPathMp As String '説明書 pdfファイル名
    ''' <summary>
    ''' A plain file-system path built from PIR_PATH, with backslashes and spaces left as they are,
    ''' unlike the URL form in HlpPathN. Only Set_HelpName sets it, and it is Nothing before that
    ''' runs.
    ''' </summary>
    Public HlpPathNp As String '説明書 pdfファイル名

    ''' <summary>
    ''' A two-element array sized by ReDim in Set_HelpName, holding file URLs for the two
    ''' message-explanation PDFs after the space and backslash conversion. It is Nothing until
    ''' Set_HelpName runs, and each call replaces the whole array.
    ''' </summary>
    Public HlpPathEp() As String '説明書(エラー表示) pdfファイル名
    ''' <summary>
    ''' A plain-path form of Error.pdf under PIR_PATH; it never goes through the URL conversion.
    ''' </summary>
    Public HlpPathE As String '説明書(エラー表示) pdfファイル名

    ''' <summary>
    ''' The URL form of the operation manual. It starts as "file:\\\" plus the path, and
    ''' Set_HelpName then swaps spaces for %20 and backslashes for slashes. Every page link in HlpNm
    ''' is this string plus a #page suffix.
    ''' </summary>
    Public HlpPathM As String '説明書 pdfファイル名
    ''' <summary>
    ''' The URL form of the second manual, converted the same way as HlpPathM. No cell of HlpNm is
    ''' built from it.
    ''' </summary>
    Public HlpPathN As String '説明書 pdfファイル名

    ''' <summary>
    ''' The help-link table, indexed (row, column). Set_HelpName ReDims it to bounds 0..10 by 0..8
    ''' and fills only some cells. Unfilled cells stay Nothing, so a reader must check a cell before
    ''' using it as a link.
    ''' </summary>
    Public HlpNm(,) As String       '説明書testファイル名'
    Public HlpEXE As String

    ''' <summary>
    ''' Appends the fixed program path to lpResult first and only then tests whether that file
    ''' exists. The buffer therefore holds the path even when the return value is 31, so callers
    ''' must decide by the return value, not by the buffer.
    ''' </summary>
    Private Function FindExecutable(ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As StringBuilder) As Integer
        ' shell32 の FindExecutable の代わり: ファイルを開くプログラムは xdg-open（Debian の xdg-utils）。
        ' それがないときは 31（SE_ERR_NOASSOC）を返す。
        lpResult.Append("/usr/bin/xdg-open")
        ' 42 is above the 32 threshold that FindExecutableFile checks, and 31 is at or below it,
        ' so the file-existence test alone decides which branch the caller takes.
        Return If(System.IO.File.Exists(lpResult.ToString()), 42, 31)
    End Function

    'JPEGビュアー
    Public Function FindExecutableFile(ByVal fileName As String) As String
        ' 255 is only the initial capacity. The buffer starts empty, so after the call it holds
        ' exactly the text FindExecutable appended.
        Dim st As System.Text.StringBuilder = New System.Text.StringBuilder(255)
        ' For example, where /usr/bin/xdg-open exists the call returns 42, the condition is false,
        ' and the function returns "/usr/bin/xdg-open". Where it does not exist, 31 ≤ 32 and the
        ' result is String.Empty.
        If FindExecutable(fileName, Nothing, st) <= 32 Then
            ' 戻り値が32以下の場合、エラー
            Return String.Empty
        End If
        ' 戻り値 > 32: 関連付けられたアプリケーションのパスを返す
        Return st.ToString
    End Function
    Public sw_Gnk As Integer

    ''' <summary>
    ''' Rebuilds every help path and link from PIR_PATH, so it must run after PIR_PATH is set and
    ''' before HlpNm, HlpPathM, HlpPathN, HlpPathEp or the page-number globals are read. It also
    ''' changes the process's current drive and directory, which affects any later relative file
    ''' access in the program. Calling it again recomputes every value from scratch.
    ''' </summary>
    Public Sub Set_HelpName()  'ADD 2017/03/17
        Dim i As Integer

        ' ReDim without Preserve throws away the previous table, so links built from an earlier
        ' PIR_PATH cannot linger. The bounds 10 and 8 are upper indices, which gives 11 rows by 9
        ' columns.
        ReDim HlpNm(10, 8) 'ADD 2017/05/01

        '条件の表示
        HlpPathM = "file:\\\" + PIR_PATH + "\操作説明.pdf"
        ' The file URL form is, for example, PIR_PATH "C:\Pier Tool" giving
        ' "file:///C:/Pier%20Tool/商品概説.pdf" after the %20 and "/" replacements. Page links then append
        ' "#page=N".
        HlpPathN = "file:\\\" + PIR_PATH + "\商品概説.pdf"

        'JPEG Viewer用 Pathの設定
        HlpPathMp = PIR_PATH + "\操作説明.pdf"
        ' The Mp, Np and E variants remain plain file-system paths: none of them passes through
        ' the Replace calls below.
        HlpPathNp = PIR_PATH + "\商品概説.pdf"


        'エラーメッセージの表示
        ReDim HlpPathEp(1)
        ' Both entries start in the same "file:\\\" form as HlpPathM and are converted in the loop
        ' further down.
        HlpPathEp(0) = "file:\\\" + PIR_PATH + "\エラーメッセージ_説明.pdf"
        HlpPathEp(1) = "file:\\\" + PIR_PATH + "\注意・警告_説明.pdf"

        'JPEG Viewer用 Pathの設定
        HlpPathE = PIR_PATH + "\Error.pdf"

        '空白が存在した場合、ファイルパス表示ができないため'20081202追加
        HlpPathM = HlpPathM.Replace(" ", "%20").Replace("\", "/")
        HlpPathN = HlpPathN.Replace(" ", "%20").Replace("\", "/")


        'エラーメッセージの表示
        For i = 0 To HlpPathEp.Length - 1
            ' The loop runs up to Length − 1 = 1, so both entries are converted in place. If the
            ' ReDim above is enlarged, the loop covers the new entries without change.
            HlpPathEp(i) = HlpPathEp(i).Replace(" ", "%20").Replace("\", "/")
        Next


        'xx#page=00　のページを表す値が操作説明書の総ページ数を超えている場合はメンテナンスマニュアルからの読み込み
        'operational.pdfを読み込む場合は総ページ数を超えない

        'メンテナンスマニュアルの変更が必要な場合NextPage(k).Value = "00"の$に関わらず数値を変更する

        'ドライブの変更
        ChDrive(PIR_PATH)
        'カレントディレクトの変更
        ChDir(PIR_PATH)

        ''エラーメッセージページの検索
        ErPg_St_No = 97
        ' These are fixed values, assigned on every call regardless of PIR_PATH or of what the PDF
        ' actually contains. If the manual's pagination changes, these numbers and the #page
        ' numbers below must be edited by hand.
        ErPg_Ed_No = 107

        'コントロールページの検索
        CtPg_St_No = 113


        '最初期条件　1-1

        'ヘルプページ①　20161124
        '**************************************************
        i = 0
        HlpNm(i, 0) = HlpPathM & "#page=25"		'02：2-3 設計方針(道路橋示方書編)
        HlpNm(i, 1) = HlpPathM & "#page=27"		'05：2-5 設計方針(鋼管協会の設計一覧) （鋼管杭：SKK400）
        HlpNm(i, 2) = HlpPathM & "#page=28"		'05：2-5 設計方針(鋼管協会の設計一覧) （鋼管杭：SKK490）
        HlpNm(i, 3) = HlpPathM & "#page=30"		'08：2-7 設計方針(土木学会用) （鋼管杭：SKK400）
        HlpNm(i, 4) = HlpPathM & "#page=31"		'08：2-7 設計方針(土木学会用) （鋼管杭：SKK490）
        ' Columns 4 and 5 both point to page 31, so two different selections open the same place
        ' in the manual.
        HlpNm(i, 5) = HlpPathM & "#page=31"		'08：2-7 設計方針(土木学会用) （鋼管杭：混在型）
        '**************************************************

        'ヘルプページ②　20161124
        '**************************************************
        i = 1
        ' Row 1 fills only columns 0–2; columns 3–8 stay Nothing.
        HlpNm(i, 0) = HlpPathM & "#page=32"		'09：2-8 設計基準一覧
        HlpNm(i, 1) = HlpPathM & "#page=37"		'09：2-8 設計基準一覧
        HlpNm(i, 2) = HlpPathM & "#page=41"		'09：2-8 設計基準一覧
        '**************************************************

        '③　20161124
        '**************************************************
        i = 2
        ' Row 2 is the only row that fills all nine columns. Its columns 0–3 share page 47, and
        ' columns 5 and 6 share page 52.
        HlpNm(i, 0) = HlpPathM & "#page=47"		'08：①部材の断面図一覧
        HlpNm(i, 1) = HlpPathM & "#page=47"		'08：①部材の断面図一覧
        HlpNm(i, 2) = HlpPathM & "#page=47"		'08：①部材の断面図一覧
        HlpNm(i, 3) = HlpPathM & "#page=47"		'08：①部材の断面図一覧
        HlpNm(i, 4) = HlpPathM & "#page=49"		'11：2-14 摩擦杭の設計上の単位荷重と杭間隔（道路橋示方書編）
        HlpNm(i, 5) = HlpPathM & "#page=52"		'13：2-16 杭工紙一覧（鋼管杭：SKK400）
        HlpNm(i, 6) = HlpPathM & "#page=52"		'13：2-16 杭工紙一覧（鋼管杭：SKK490）
        HlpNm(i, 7) = HlpPathM & "#page=57"		'15：2-17(2) 標準コーン指数による沖積層と洪積層の区別（山岳道路設計要領（案））、
        HlpNm(i, 8) = HlpPathM & "#page=60"		'20：2-22 単杭の応力に関する計算と許容値
        '**************************************************

        '④　20161124
        '**************************************************
        i = 3
        ' Row 3 fills only columns 0 and 1.
        HlpNm(i, 0) = HlpPathM & "#page=43"		'06：2-11 標準杭間隔
        HlpNm(i, 1) = HlpPathM & "#page=46"		'06：2-11 標準杭間隔
        '**************************************************

        '⑤　20161129
        '**************************************************
        i = 4
        ' Single-cell rows such as this one leave columns 1–8 as Nothing, so a lookup with a
        ' column index above 0 gets Nothing rather than a link.
        HlpNm(i, 0) = HlpPathM & "#page=62"		'22：2-23 摩擦杭の応力の略算的計算を行う方法（土木学会指針）
        '**************************************************

        '⑥　20161129
        '**************************************************
        i = 5
        ' In row 5, columns 0–3 share page 65 and columns 4–5 share page 71.
        HlpNm(i, 0) = HlpPathM & "#page=65"		'23：2-23 摩擦杭の応力の略算的計算を行う方法（土木学会指針）
        HlpNm(i, 1) = HlpPathM & "#page=65"		'23：2-23 摩擦杭の応力の略算的計算を行う方法（土木学会指針）
        HlpNm(i, 2) = HlpPathM & "#page=65"		'23：2-23 摩擦杭の応力の略算的計算を行う方法（土木学会指針）
        HlpNm(i, 3) = HlpPathM & "#page=65"		'23：2-23 摩擦杭の応力の略算的計算を行う方法（土木学会指針）
        HlpNm(i, 4) = HlpPathM & "#page=71"		'22：2-29 鉄筋コンクリート製上部工の設計例（PC床版による法線直角方向の設計の場合）
        HlpNm(i, 5) = HlpPathM & "#page=71"		'24：2-29 鉄筋コンクリート製上部工の設計例（PC床版による法線直角方向の設計の場合）
        '**************************************************

        '20161119　2-30　耐用年数の計算
        '**************************************************
        i = 6
        HlpNm(i, 0) = 79
        '**************************************************


        '⑦　20161129
        '**************************************************
        i = 7
        ' The page numbers in row 7 do not rise with the column index: column 4 points back to
        ' page 77, which lies between the pages of columns 0 and 1.
        HlpNm(i, 0) = HlpPathM & "#page=73"		'20：2-25 上部工の断面性能（鉄筋コンクリート製上部工の設計）
        HlpNm(i, 1) = HlpPathM & "#page=78"		'21：2-27 上部工の応力度照査（鉄筋コンクリート製上部工の設計）
        HlpNm(i, 2) = HlpPathM & "#page=82"		'22：2-29 鉄筋コンクリート製上部工の設計例（PC床版による法線直角方向の設計の場合）
        HlpNm(i, 3) = HlpPathM & "#page=88"		'22：2-29 鉄筋コンクリート製上部工の設計例（PC床版による法線直角方向の設計の場合）
        HlpNm(i, 4) = HlpPathM & "#page=77"		'20：2-25 上部工の断面性能（鉄筋コンクリート製上部工の設計）
        '**************************************************


        '⑧　20161129
        '**************************************************
        i = 8
        ' Row 8 fills only columns 0 and 1, with consecutive pages 89 and 90.
        HlpNm(i, 0) = HlpPathM & "#page=89"		'23：2-33 計算結果の表（No.1/7 Ver.2）
        HlpNm(i, 1) = HlpPathM & "#page=90"		'28：2-37 総括表
        '**************************************************

        '⑨　20161129
        '**************************************************
        i = 9
        HlpNm(i, 0) = HlpPathM & "#page=91"		'07：①部材の断面図一覧
        '**************************************************

        '⑩　20161129
        '**************************************************
        i = 10
        ' Row 10 uses the table's highest row index, which matches the ReDim upper bound of 10.
        ' Adding a row, or a column beyond 8, requires changing the ReDim as well.
        HlpNm(i, 0) = HlpPathM & "#page=19"		'09：1-3 　制限事項
        '**************************************************

    End Sub


    ''' <summary>
    ''' Passes sw and Index unchanged to the helper for the given tab and returns its text as is.
    ''' TabIndex 6, and any value other than 0–5, 7 or 8, falls through the Select and returns the
    ''' empty string assigned first. Each helper called here also starts from "" and has no Case
    ''' Else, so unknown sw or Index values give "" rather than an error. For example, Disp_Msg(1,
    ''' 0, 4) calls Dsp_Msg_Kui(0, 4), which matches Case 1, 4.
    ''' </summary>
    Public Function Disp_Msg(ByVal TabIndex As Integer, ByVal sw As Integer, ByVal Index As Integer) As String
        Disp_Msg = ""
        Select Case TabIndex
            Case 0
                Disp_Msg = Dsp_Msg_Khn(sw, Index)
            Case 1
                Disp_Msg = Dsp_Msg_Kui(sw, Index)

            Case 2
                Disp_Msg = Dsp_Msg_Jbk(sw, Index)

            Case 3
                Disp_Msg = Dsp_Msg_Dst(sw, Index)
            Case 4
                Disp_Msg = Dsp_Msg_Dos(sw, Index)
            Case 5
                Disp_Msg = Dsp_Msg_Gyk(sw, Index)

            Case 7
                Disp_Msg = Dsp_Msg_Cal(sw, Index)
            Case 8
                Disp_Msg = Dsp_Msg_Gnk(sw, Index)
        End Select

    End Function

    ''' <summary>
    ''' Tab 0 lookup: sw selects a block, and Index selects the control within it. Ranges such as 20
    ''' To 29 give one message to a whole block of controls. Read against Set_Type_Number's codes (0
    ''' text box, 1 radio button, 2 combo box, 3 check box, 4 group box, 5 button), each sw block
    ''' holds hints for one kind of control. Any unmatched pair returns "".
    ''' </summary>
    Private Function Dsp_Msg_Khn(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Khn = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 0
                        ' The 60-character limit appears only in the hint text; nothing in this
                        ' function checks input length.
                        Dsp_Msg_Khn = "業務名称を入力します(半角60文字まで)"
                    Case 1
                        Dsp_Msg_Khn = "上部工の延長を入力します"
                    Case 2
                        Dsp_Msg_Khn = "上部工の幅を入力します"
                    Case 3
                        Dsp_Msg_Khn = "上部工天端高を入力します"
                    Case 4
                        Dsp_Msg_Khn = "上部工下端高を入力します"
                    Case 5
                        Dsp_Msg_Khn = "渡版幅を入力します（0.0 の場合、渡版はありません）"
                    ' For example, sw 0 with Index 8 lands in 6 To 9 and returns the same
                    ' ground-surface text as Index 6, 7 or 9.
                    Case 6 To 9
                        Dsp_Msg_Khn = "地表面の各諸元を入力します"

                    Case 10 To 11
                        Dsp_Msg_Khn = "杭の本数を入力します"

                    Case 12 To 16
                        Dsp_Msg_Khn = "渡版の各諸元を入力します"

                    Case 17
                        Dsp_Msg_Khn = "設計潮位を入力します"

                    Case 18
                        Dsp_Msg_Khn = "鉄筋コンクリートの設計基準強度を入力します"
                    Case 19
                        Dsp_Msg_Khn = "鉄筋コンクリートのヤング係数を入力します"

                    ' Three consecutive index blocks, 20–29, 30–39 and 40–44, separate the SKK400,
                    ' SKK490 and mixed cases. Index 48 or above matches nothing and returns "".
                    Case 20 To 29
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400の場合の部分係数を入力します"
                    Case 30 To 39
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK490の場合の部分係数を入力します"
                    Case 40 To 44
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400・SKK490の混在型の場合の部分係数を入力します"

                    Case 45
                        Dsp_Msg_Khn = "鉄筋コンクリートの引張降伏強度を入力します"
                    Case 46
                        Dsp_Msg_Khn = "鉄筋コンクリートの引張強度を入力します"
                    Case 47
                        Dsp_Msg_Khn = "鉄筋コンクリートの許容応力度を入力します"

                End Select
            Case 1
                Select Case Index
                    Case 0 To 1
                        Dsp_Msg_Khn = "桟橋の種類を指定します"
                    Case 2 To 3
                        Dsp_Msg_Khn = "受梁の設置方向を指定します（PC桟橋）"
                    Case 4 To 5
                        Dsp_Msg_Khn = "渡版の考え方を指定します"
                    Case 6 To 7
                        Dsp_Msg_Khn = "渡版を荷重と考えた場合、渡版に作用する上載荷重を桟橋に作用させるかどうかを指定します（法線直角方向のみ）"
                    Case 8 To 10
                        Dsp_Msg_Khn = "計算・検討における基準を指定します"
                    Case 11 To 18
                        Dsp_Msg_Khn = "計算する検討方向を指定します"

                End Select

            ' Under sw 2, Index 0, 3–9, 18, 19 and anything above 21 have no case and return "".
            Case 2
                Select Case Index
                    Case 1
                        Dsp_Msg_Khn = "上部工と陸地部（または渡版）との結合条件を指定します"
                    Case 2
                        Dsp_Msg_Khn = "渡版と陸地部との結合条件を指定します"

                    Case 10 To 13
                        Dsp_Msg_Khn = "桟橋の計算検討箇所を指定します"

                    Case 14 To 17
                        Dsp_Msg_Khn = "計算する検討方向を指定します"

                    Case 20
                        Dsp_Msg_Khn = "部分係数を使用する種類を指定します"

                    Case 21
                        Dsp_Msg_Khn = "部分係数を使用する条件を指定します"

                End Select
            Case 3 '20161005 カレントを変更
                Select Case Index
                    ' Case order does not matter here: Select Case takes the first match, and 80
                    ' To 83 overlaps none of the later ranges.
                    Case 80 To 83
                        Dsp_Msg_Khn = "桟橋の計算検討箇所を指定します"

                    ' The four blocks step by 10 (0–6, 10–16, 20–26, 30–36), one block per
                    ' direction. Indices in the gaps, such as 7–9, return "".
                    Case 0 To 6
                        Dsp_Msg_Khn = "法線直角方向１での検討する項目を指定します"
                    Case 10 To 16
                        Dsp_Msg_Khn = "法線平行方向１での検討する項目を指定します"
                    Case 20 To 26
                        Dsp_Msg_Khn = "法線直角方向２での検討する項目を指定します"
                    Case 30 To 36
                        Dsp_Msg_Khn = "法線平行方向２での検討する項目を指定します"
                End Select

            ' Under sw 4, one index stands for a whole group, whereas sw 0 or 1 gives several
            ' indices to the same topic. For example, 14–16 here carry the same SKK400 text as
            ' 20–29 under sw 0.
            Case 4
                Select Case Index
                    Case 0
                        Dsp_Msg_Khn = "業務名称を入力します(半角60文字まで)"

                    Case 1
                        Dsp_Msg_Khn = "桟橋の種類を指定します"

                    Case 2
                        Dsp_Msg_Khn = "受梁の設置方向を指定します（PC桟橋）"

                    ' A case list can mix single values and ranges: Index 3 and 34, 35 and 36 all
                    ' return the same text.
                    Case 3, 34 To 36
                        Dsp_Msg_Khn = "検討する項目の検討方向を指定します"

                    Case 5
                        Dsp_Msg_Khn = "地表面の各諸元を入力します"

                    Case 6
                        Dsp_Msg_Khn = "杭の本数・設置位置を入力します"

                    Case 7
                        Dsp_Msg_Khn = "桟橋の計算検討箇所を指定します"

                    Case 8
                        Dsp_Msg_Khn = "渡版の考え方を指定します"
                    Case 9
                        Dsp_Msg_Khn = "渡版を荷重と考えた場合、渡版に作用する上載荷重を桟橋に作用させるかどうかを指定します（法線直角方向のみ）"
                    Case 10
                        Dsp_Msg_Khn = "渡版の各諸元を入力します"

                    Case 12
                        Dsp_Msg_Khn = "設計潮位を入力します"

                    Case 13
                        Dsp_Msg_Khn = "上部工コンクリートの設計基準強度・ヤング係数を入力します"


                    Case 14 To 16
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400の場合の部分係数を入力します"
                    Case 17 To 19
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK490の場合の部分係数を入力します"
                    Case 20 To 22
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400・SKK490の混在型の場合の部分係数を入力します"

                    Case 23
                        Dsp_Msg_Khn = "計算・検討における基準を指定します"

                    Case 30
                        Dsp_Msg_Khn = "法線平行方向１での検討する項目を指定します"
                    Case 31
                        Dsp_Msg_Khn = "法線平行方向２での検討する項目を指定します"
                    Case 32
                        Dsp_Msg_Khn = "法線直角方向１での検討する項目を指定します"
                    Case 33
                        Dsp_Msg_Khn = "法線直角方向２での検討する項目を指定します"
                End Select
            ' Under sw 5, only indices 24 and 25 have messages.
            Case 5
                Select Case Index
                    Case 24
                        Dsp_Msg_Khn = "部分係数を他のファイルから開きます"
                    Case 25
                        Dsp_Msg_Khn = "部分係数を他のファイルへ保存します"

                End Select

        End Select
    End Function
    ''' <summary>
    ''' Tab 1 lookup, built the same way as the other helpers. Under sw 0, indices pair up (0 with
    ''' 3, 1 with 4, 2 with 5), so the second set of three fields gets the same hints as the first.
    ''' Under sw 1, each setting takes two consecutive indices.
    ''' </summary>
    Private Function Dsp_Msg_Kui(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Kui = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 0, 3
                        Dsp_Msg_Kui = "電気防食率を入力します"
                    Case 1, 4
                        Dsp_Msg_Kui = "電気防食有効年数を入力します"
                    Case 2, 5
                        Dsp_Msg_Kui = "耐用年数を入力します"

                End Select
            Case 1
                Select Case Index
                    Case 0 To 1
                        Dsp_Msg_Kui = "フレームモデルの杭頭位置の設定をします"
                    Case 2 To 3
                        Dsp_Msg_Kui = "フレームモデルの杭長の設定をします"
                    Case 4 To 5
                        Dsp_Msg_Kui = "杭に対する補強の有無を指定します"

                End Select
            ' Under sw 4, the three messages of the sw 1 block move to consecutive single indices
            ' 0, 1 and 2.
            Case 4
                Select Case Index
                    Case 0
                        Dsp_Msg_Kui = "フレームモデルの杭頭位置の設定をします"
                    Case 1
                        Dsp_Msg_Kui = "フレームモデルの杭長の設定をします"
                    Case 2
                        Dsp_Msg_Kui = "杭に対する補強の有無を指定します"

                End Select
            ' Indices 24 and 25 return identical text, and so do 34 and 35.
            Case 5
                Select Case Index
                    Case 4
                        Dsp_Msg_Kui = "選択している杭列での杭寸法データを各法線平行方向杭列の杭寸法データにコピーします"
                    Case 14
                        Dsp_Msg_Kui = "選択している杭列での補強・補修データを各法線平行方向杭列の補強・補修データにコピーします"
                    Case 24
                        Dsp_Msg_Kui = "選択している杭列での腐食データを各法線平行方向杭列の腐食データにコピーします"
                    Case 25
                        Dsp_Msg_Kui = "選択している杭列での腐食データを各法線平行方向杭列の腐食データにコピーします"
                    Case 34
                        Dsp_Msg_Kui = "現在表示している杭の腐食データを法線直角方向の杭の腐食データにコピーします"
                    Case 35
                        Dsp_Msg_Kui = "現在表示している杭の腐食データを法線直角方向の杭の腐食データにコピーします"
                End Select
            ' sw 6 matches the code Set_Type_Number gives to AEC_GRID; only grid indices 0 and 1
            ' have messages.
            Case 6
                Select Case Index
                    Case 0
                        Dsp_Msg_Kui = "杭寸法に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"

                    Case 1
                        Dsp_Msg_Kui = "鋼管杭の補強に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"

                End Select

        End Select
    End Function

    ''' <summary>
    ''' Tab 2 lookup. Ranges give one hint to a group of fields; for example, Index 5 falls in 3 To
    ''' 7 and returns the beam-length text. Under sw 0, Index 10 and 11 have no case and return "".
    ''' </summary>
    Private Function Dsp_Msg_Jbk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Jbk = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 0
                        Dsp_Msg_Jbk = "上部工の舗装厚を入力します"

                    Case 1
                        Dsp_Msg_Jbk = "地覆の単位体積重量を入力します"
                    Case 2
                        Dsp_Msg_Jbk = "舗装の単位体積重量を入力します"

                    Case 3 To 7
                        Dsp_Msg_Jbk = "受梁の各諸元（梁長）を入力します"

                    Case 8 To 9
                        Dsp_Msg_Jbk = "受梁の各諸元（断面）を入力します"

                    Case 12
                        Dsp_Msg_Jbk = "受梁の単位体積重量を入力します"

                    Case 13
                        Dsp_Msg_Jbk = "ホロー桁の桁本数を入力します"

                    Case 14
                        Dsp_Msg_Jbk = "連結部の割増厚を入力します"

                    Case 15
                        Dsp_Msg_Jbk = "ホロー桁の単位体積重量を入力します"
                    Case 16
                        Dsp_Msg_Jbk = "ホロー桁のヤング係数を入力します"

                    Case 17
                        Dsp_Msg_Jbk = "桁間コンクリートの単位体積重量を入力します"
                    Case 18
                        Dsp_Msg_Jbk = "桁間コンクリートのヤング係数を入力します"

                    Case 19 To 20
                        Dsp_Msg_Jbk = "地覆の幅を入力します"

                    ' The even indices 30–36 share the pavement-thickness text, and the odd
                    ' indices 31–37 share the slope text. So Index 34 returns the pavement hint
                    ' and 35 the slope hint, and Index 0 returns the same pavement hint as 30.
                    Case 30, 32, 34, 36
                        Dsp_Msg_Jbk = "上部工の舗装厚を入力します"
                    Case 31, 33, 35, 37
                        Dsp_Msg_Jbk = "上部工の勾配を入力します"
                    Case 38 To 41
                        Dsp_Msg_Jbk = "上部工の床版厚を入力します"
                    Case 50
                        Dsp_Msg_Jbk = "上部工梁幅を入力します"
                    Case 51
                        Dsp_Msg_Jbk = "上部工梁高を入力します"

                End Select
            Case 1
                Select Case Index
                    Case 0 To 2
                        Dsp_Msg_Jbk = "受梁（水平部）の断面性能の取り方を設定します"

                    Case 3 To 6
                        Dsp_Msg_Jbk = "地覆の形状を指定します"

                End Select

            ' This function has no sw 2 or sw 5 case, so those control kinds on this tab always
            ' get "".
            Case 3
                Select Case Index
                    Case 0
                        Dsp_Msg_Jbk = "ホロー桁長の入力判定の表示・非表示を指定します"
                    Case 1
                        Dsp_Msg_Jbk = "受梁の設定方法を指定します"
                    Case 2
                        Dsp_Msg_Jbk = "ホロー桁－支点部の寸法を設定するかどうかを指定します"
                    Case 3 To 6
                        Dsp_Msg_Jbk = "上部工梁幅を入力値または計算載荷幅にするかを指定します"

                End Select


            Case 4
                Select Case Index
                    Case 1
                        Dsp_Msg_Jbk = "上部工の荷重と作用位置を入力します"

                    Case 3
                        Dsp_Msg_Jbk = "受梁の各諸元（桁長）を入力します"

                    Case 4
                        Dsp_Msg_Jbk = "受梁の各諸元（断面）を入力します"

                    Case 5
                        Dsp_Msg_Jbk = "受梁（水平部）の断面性能の取り方を設定します"

                    Case 6
                        Dsp_Msg_Jbk = "受梁の単位体積重量を入力します"

                    Case 7
                        Dsp_Msg_Jbk = "ホロー桁の断面形状を入力します"

                    Case 8
                        Dsp_Msg_Jbk = "ホロー桁・桁間コンクリートの単位体積重量・ヤング係数を入力します"

                    Case 9
                        Dsp_Msg_Jbk = "ホロー桁の断面形状を入力します（中空部のみ）"

                    Case 10
                        Dsp_Msg_Jbk = "床版の各種諸元を指定します"

                    Case 11
                        Dsp_Msg_Jbk = "ホロー桁の諸元（桁長）を入力します"

                    Case 20 To 23
                        Dsp_Msg_Jbk = "地覆の形状を指定します"
                End Select
            Case 6
                Select Case Index
                    Case 0
                        Dsp_Msg_Jbk = "上部工の荷重と作用位置を入力します"
                    Case 1
                        Dsp_Msg_Jbk = "ホロー桁の諸元（桁長）を入力します"

                End Select


        End Select
    End Function


    ''' <summary>
    ''' Tab 3 lookup, with cases only for sw 1 and sw 4; any other sw returns "". Under sw 1, Index
    ''' 6 and 7 lie outside 4 To 5, 8 and return "", while 8 shares the coefficient-a text with 4
    ''' and 5.
    ''' </summary>
    Private Function Dsp_Msg_Dst(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Dst = ""

        Select Case sw
            Case 1 'MOD 2017/05/08 sw=2⇒1
                Select Case Index
                    Case 0 To 3
                        Dsp_Msg_Dst = "鋼管杭の打設工法を指定します"

                    Case 4 To 5, 8
                        Dsp_Msg_Dst = "杭軸方向バネ定数に作用する係数aの考え方を指定します"

                    Case 20 To 25
                        Dsp_Msg_Dst = "中堀鋼管での打設工法を指定します"

                    Case 30 To 33
                        Dsp_Msg_Dst = "中堀鋼管(平成29年道路橋示方書)での打設工法を指定します"

                End Select
            Case 4
                Select Case Index
                    Case 0
                        Dsp_Msg_Dst = "鋼管杭の打設工法を指定します"

                    Case 1
                        Dsp_Msg_Dst = "中堀鋼管での打設工法を指定します"

                    Case 2
                        Dsp_Msg_Dst = "杭軸方向バネ定数に作用する係数aの考え方を指定します"

                End Select

        End Select
    End Function
    ''' <summary>
    ''' Tab 4 lookup. sw 0 covers Index 0–3 and sw 5 covers 4, 14 and 20; every other pair returns
    ''' "".
    ''' </summary>
    Private Function Dsp_Msg_Dos(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Dos = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 0
                        Dsp_Msg_Dos = "通常 40.0 ～ 80.0 の値を入力します"

                    Case 1
                        Dsp_Msg_Dos = "地盤反力係数の推定に用いる係数α（N値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 2
                        Dsp_Msg_Dos = "地盤反力係数の推定に用いる係数α（E0値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 3
                        Dsp_Msg_Dos = "スタッドの引張応力を入力します"

                End Select
            Case 5
                Select Case Index
                    Case 4
                        Dsp_Msg_Dos = "選択している杭列での土層データを各法線平行方向杭列の土層データにコピーします"
                    Case 14
                        Dsp_Msg_Dos = "現在表示している杭の土層データを法線直角方向の杭の土層データにコピーします"
                    Case 20
                        Dsp_Msg_Dos = "各杭の仮想地表面を自動的に計算します"

                End Select

        End Select
    End Function

    ''' <summary>
    ''' Tab 5 lookup. Many cases list four values stepped by 10 (0, 10, 20, 30), so the same field
    ''' in four repeated blocks shares one hint. The 100s and 200s serve two further field groups,
    ''' each repeated at +20, as in 102 and 122.
    ''' </summary>
    Private Function Dsp_Msg_Gyk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Gyk = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 0, 10, 20, 30
                        Dsp_Msg_Gyk = "作用長さを入力します（等変分布荷重での地震時－慣性モーメントを作用させる場合必要です）"
                    Case 1, 11, 21, 31
                        Dsp_Msg_Gyk = "入射波高を入力します"

                    Case 102, 122
                        Dsp_Msg_Gyk = "杭列当たりの牽引力を入力します"
                    Case 103, 123
                        Dsp_Msg_Gyk = "桟橋全体に作用する牽引力を入力します"
                    Case 104, 124
                        Dsp_Msg_Gyk = "桟橋全体に作用する牽引力の偏心量を入力します"
                    Case 202, 222
                        Dsp_Msg_Gyk = "杭列当たりの接岸力を入力します"
                    Case 203, 223
                        Dsp_Msg_Gyk = "桟橋全体に作用する接岸力を入力します"
                    Case 204, 224
                        Dsp_Msg_Gyk = "桟橋全体に作用する接岸力の偏心量を入力します"

                    Case 5, 15, 25, 35
                        Dsp_Msg_Gyk = "作用長さを入力します（集中荷重での地震時－慣性モーメントを作用させる場合に必要です）"

                End Select

            Case 1 'MOD 2017/05/08 
                Select Case Index
                    ' For example, Index 13 falls in 12 To 14 and returns the uplift-formula text,
                    ' while Index 9 matches no range and returns "".
                    Case 0 To 1, 10 To 11, 20 To 21, 30 To 31
                        Dsp_Msg_Gyk = "揚圧力の考慮を指定します"
                    Case 2 To 4, 12 To 14, 22 To 24, 32 To 34
                        Dsp_Msg_Gyk = "揚圧力の計算式を指定します"

                    Case 5 To 6, 15 To 16, 25 To 26, 35 To 36
                        Dsp_Msg_Gyk = "浮力の考慮を指定します"
                    Case 7 To 8, 17 To 18, 27 To 28, 37 To 38
                        Dsp_Msg_Gyk = "揚圧力の考え方を指定します"

                    Case 105 To 106, 125 To 126
                        Dsp_Msg_Gyk = "牽引力の考え方を指定します"

                    Case 107, 127
                        Dsp_Msg_Gyk = "牽引力の計算式を指定します（直接入力）"

                    Case 108, 128
                        Dsp_Msg_Gyk = "牽引力の計算式を指定します（ブロック当たりの牽引力と偏心量から列単位での牽引力を算定）"
                    Case 205 To 206, 225 To 226
                        Dsp_Msg_Gyk = "接岸力の考え方を指定します"

                    Case 207, 227
                        Dsp_Msg_Gyk = "接岸力の計算式を指定します（直接入力）"
                    Case 208, 228
                        Dsp_Msg_Gyk = "接岸力の計算式を指定します（ブロック当たりの接岸力と偏心量から列単位での接岸力を算定）"


                End Select

            Case 2 'MOD 2017/05/08 sw = 3→2
                Select Case Index
                    Case 0, 10, 20, 30
                        Dsp_Msg_Gyk = "各条件での上部工に作用する外力を設定します"
                    Case 40, 43
                        Dsp_Msg_Gyk = "各条件での杭に作用する外力を設定します"

                End Select
            ' sw 3 uses the same four-block stepping, with offsets 0, 1 and 2 inside each block.
            Case 3 'MOD 2017/05/08 sw = 4→3
                Select Case Index
                    Case 0, 10, 20, 30
                        Dsp_Msg_Gyk = "地震時に水平力による慣性モーメントを作用させるかどうかを指定します"
                    Case 1, 11, 21, 31
                        Dsp_Msg_Gyk = "浮力を作用させるかどうかを指定します"
                    Case 2, 12, 22, 32
                        Dsp_Msg_Gyk = "地震時に水平等変分布荷重による慣性モーメントを作用させるかどうかを指定します"

                End Select

            Case 4
                Select Case Index
                    Case 0
                        Dsp_Msg_Gyk = "各条件での外力を設定します"

                End Select

            ' Copy-button hints: 4, 14, 24 and 34 share one text, and 44/49, 54/64 and 59/69 are
            ' pairs.
            Case 5
                Select Case Index
                    Case 4, 14, 24, 34
                        Dsp_Msg_Gyk = "現在表示している上部工の外力データを全条件での上部工の外力データにコピーします"
                    Case 44, 49
                        Dsp_Msg_Gyk = "現在表示している条件での各杭の外力データを全条件での各杭の外力データにコピーします"
                    Case 54, 64
                        Dsp_Msg_Gyk = "選択している杭列での外力データを各法線平行方向杭列の外力データにコピーします"
                    Case 59, 69
                        Dsp_Msg_Gyk = "現在表示している杭の外力データを法線直角方向の杭外力データにコピーします"
                End Select


        End Select
    End Function

    ''' <summary>
    ''' Same lookup shape as the other helpers, with messages only for sw 1, Index 0–3. Cases 0 and
    ''' 2–5 are empty, so they return the "" set first.
    ''' </summary>
    Private Function Dsp_Msg_Msk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Msk = ""

        Select Case sw
            Case 1
                Select Case Index
                    Case 0 To 1
                        Dsp_Msg_Msk = "検討模式図に描画する方向を指定します"
                    Case 2
                        Dsp_Msg_Msk = "検討模式図の拡大を指定します"
                    Case 3
                        Dsp_Msg_Msk = "検討模式図の縮小を指定します"

                End Select
            Case 0
            Case 2

            Case 3

            Case 4

            Case 5
        End Select
    End Function


    ''' <summary>
    ''' Tab 7 lookup. Under sw 1, a setting uses a pair of indices (for example 13 To 14), so both
    ''' buttons of the pair show the same hint. sw 4 numbers groups differently, so the same Index
    ''' means different things: Index 8 gives the virtual-fixed-point text under sw 1 but the
    ''' buckling-length text under sw 4. Under sw 1, indices 35–36 and 41–57 return "".
    ''' </summary>
    Private Function Dsp_Msg_Cal(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Cal = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 1
                        Dsp_Msg_Cal = "水の単位体積重量を入力します"
                    Case 2
                        Dsp_Msg_Cal = "入射波高を入力します"
                    Case 3 To 6
                        Dsp_Msg_Cal = "部材係数を入力します"
                    Case 7
                        Dsp_Msg_Cal = "設計震度を入力します"
                    Case 8
                        Dsp_Msg_Cal = "地域別震度を入力します"
                    Case 9
                        Dsp_Msg_Cal = "地盤種別係数を入力します"
                    Case 10
                        Dsp_Msg_Cal = "重要度係数を入力します"
                    Case 11
                        Dsp_Msg_Cal = "無筋コンクリートの支圧強度の上限値を入力します"
                End Select

            Case 1
                Select Case Index
                    Case 0 To 2
                        Dsp_Msg_Cal = "鋼管杭の先端支持条件を指定します"
                    Case 3 To 4
                        Dsp_Msg_Cal = "フレーム計算に用いる杭鋼材の断面諸元を指定します"
                    Case 5 To 6
                        Dsp_Msg_Cal = "杭自重の考慮を指定します"
                    Case 7 To 8
                        Dsp_Msg_Cal = "仮想固定点を設定するかどうかを指定します"
                    Case 9 To 10
                        Dsp_Msg_Cal = "仮想固定点以降の土層での地盤反力係数に関して傾斜角の補正を行うかどうかを指定します"
                    Case 11 To 12
                        Dsp_Msg_Cal = "杭応力の照査方法を指定します"
                    Case 13 To 14
                        Dsp_Msg_Cal = "座屈長計算方法を指定します"
                    Case 15 To 16
                        Dsp_Msg_Cal = "根入れ長の検討方法を指定します"
                    Case 17 To 18
                        Dsp_Msg_Cal = "桁丸めの計算方法を指定します"
                    Case 19 To 20
                        Dsp_Msg_Cal = "検討条件の名称の変更を指定します"
                    Case 21 To 22
                        Dsp_Msg_Cal = "上部工内の杭頭部を水平にカットするかどうかを指定します"
                    Case 23 To 24
                        Dsp_Msg_Cal = "押込み時での杭自重の算定方法を指定します"
                    Case 25 To 26
                        Dsp_Msg_Cal = "引抜き時での杭自重の算定方法を指定します"
                    Case 27 To 28
                        Dsp_Msg_Cal = "打込鋼管での杭先端N値の設定方法を指定します"
                    Case 29 To 30
                        Dsp_Msg_Cal = "負の周面摩擦の検討の有無を指定します"
                    Case 31 To 32
                        Dsp_Msg_Cal = "応力照査に用いる杭鋼材の断面諸元を指定します"
                    Case 33 To 34
                        Dsp_Msg_Cal = "照査に用いる埋め込み長の考え方を指定します"
                    Case 37 To 38
                        Dsp_Msg_Cal = "設計震度の設定方法を指定します"
                    Case 39 To 40
                        Dsp_Msg_Cal = "コンクリート支圧強度の設定方法を指定します"
                        '20170710 追加
                    Case 58 To 59
                        Dsp_Msg_Cal = "周面摩擦に用いる杭の長さの取り方を指定します"
                End Select
            Case 2
                ' sw 2 has no inner Select, so every Index returns this same pile-head direction
                ' hint.
                Dsp_Msg_Cal = "杭頭部の検討方向を指定します"

            Case 3 'MOD 2017/05/08 2→3
                Select Case Index
                    Case 0
                        Dsp_Msg_Cal = "杭頭部の結合計算で一方向のみで検討する場合にチェックします"
                    Case 1 To 4
                        Dsp_Msg_Cal = "杭頭部の結合計算を行う検討項目をチェックします"

                End Select

            Case 4
                Select Case Index
                    Case 1
                        Dsp_Msg_Cal = "鋼管杭の先端支持条件を指定します"
                    Case 2
                        Dsp_Msg_Cal = "フレーム計算に用いる杭鋼材の断面諸元を指定します"
                    Case 3
                        Dsp_Msg_Cal = "杭自重の考慮を指定します"
                    Case 4
                        Dsp_Msg_Cal = "仮想固定点を設定するかどうかを指定します"
                    Case 5
                        Dsp_Msg_Cal = "仮想固定点以降の土層での地盤反力係数に関して傾斜角の補正を行うかどうかを指定します"
                    Case 6
                        Dsp_Msg_Cal = "杭応力の照査方法を指定します"
                    Case 7
                        Dsp_Msg_Cal = "応力照査に用いる杭鋼材の断面諸元を指定します"
                    Case 8
                        Dsp_Msg_Cal = "座屈長計算方法を指定します"
                    Case 9
                        Dsp_Msg_Cal = "根入れ長の検討方法を指定します"
                    Case 10
                        Dsp_Msg_Cal = "負の周面摩擦の検討の有無を指定します"
                    Case 13
                        Dsp_Msg_Cal = "押込み時での杭自重の算定方法を指定します"
                    Case 14
                        Dsp_Msg_Cal = "引抜き時での杭自重の算定方法を指定します"
                    Case 15
                        Dsp_Msg_Cal = "打込鋼管での杭先端N値の設定方法を指定します"
                    Case 17
                        Dsp_Msg_Cal = "上部工内の杭頭部を水平にカットの有無を指定します"
                    Case 18
                        Dsp_Msg_Cal = "桁丸めの計算方法を指定します"
                    Case 19
                        Dsp_Msg_Cal = "検討条件の名称の変更を指定します"
                    Case 20
                        Dsp_Msg_Cal = "照査に用いる埋め込み長の考え方を指定します"
                    Case 22
                        Dsp_Msg_Cal = "設計震度の設定方法を指定します"
                End Select

        End Select
    End Function
    ''' <summary>
    ''' Tab 8 lookup. Under sw 0, Index 0–29 all return the load-factor hint and 30–37 the
    ''' member-factor hint, while 48 and 49 fall between ranges and return "". Under sw 1, each
    ''' setting takes two consecutive indices.
    ''' </summary>
    Private Function Dsp_Msg_Gnk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dsp_Msg_Gnk = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 0 To 29
                        Dsp_Msg_Gnk = "荷重係数を入力します"

                    Case 30 To 37
                        Dsp_Msg_Gnk = "部材係数を入力します"

                    Case 38 To 41
                        Dsp_Msg_Gnk = "材料係数を入力します"

                    Case 42 To 47
                        Dsp_Msg_Gnk = "構造物係数を入力します"

                    Case 50
                        Dsp_Msg_Gnk = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数を入力します"

                    Case 51
                        Dsp_Msg_Gnk = "許容ひび割れ幅の係数を入力します"

                    Case 52
                        Dsp_Msg_Gnk = "鉄筋応力度増加量の制限値を入力します"

                    Case 53
                        Dsp_Msg_Gnk = "変動荷重の頻度の影響を考慮する係数を入力します"
                    Case 54
                        Dsp_Msg_Gnk = "水セメント比を入力します"
                    Case 55
                        Dsp_Msg_Gnk = "中性化深さの設計用値のばらつきを考慮した部分係数を入力します"
                    Case 56
                        Dsp_Msg_Gnk = "環境作用の程度を表す係数を入力します"
                    Case 57
                        Dsp_Msg_Gnk = "コンクリートの中性化速度係数の予測値の精度に関する安全係数を入力します"
                    Case 58
                        Dsp_Msg_Gnk = "かぶりの設計値を入力します"
                    Case 59
                        Dsp_Msg_Gnk = "中性化残りを入力します"
                    Case 60
                        Dsp_Msg_Gnk = "鉄筋腐食発生限界濃度を入力します"
                    Case 61
                        Dsp_Msg_Gnk = "表面塩化物イオン濃度を入力します"
                    Case 62
                        Dsp_Msg_Gnk = "コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数を入力します"
                    Case 63
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオンに対する拡散係数の特性値を入力します"
                    Case 64
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオン濃度に対する拡散係数を算定するための換算係数を入力します"
                    Case 65
                        Dsp_Msg_Gnk = "コンクリートの拡散係数の予測値の精度に関する安全係数を入力します"
                    Case 66
                        Dsp_Msg_Gnk = "鋼材位置における塩化物イオン濃度の設計用値のばらつきを考慮した安全係数を入力します"

                End Select
            Case 1
                Select Case Index
                    Case 0 To 1
                        Dsp_Msg_Gnk = "かぶりの設定方法を指定します"

                    Case 2 To 3
                        Dsp_Msg_Gnk = "塩化物イオン濃度の照査方法を指定します"

                    Case 4 To 5
                        Dsp_Msg_Gnk = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 6 To 7
                        Dsp_Msg_Gnk = "使用するコンクリートの種類を指定します"
                    Case 8 To 9
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"

                End Select
            Case 4 'MOD 2017/05/08 3→4
                Select Case Index
                    ' Indices 22 and 23 have an explicit case with no body, so they return "" just
                    ' like unlisted indices. Listing them first has no effect on the other cases.
                    Case 22, 23 'MOD 2017/05/08

                    Case 0
                        Dsp_Msg_Gnk = "荷重係数を入力します"
                    Case 1
                        Dsp_Msg_Gnk = "部材係数を入力します"
                    Case 2
                        Dsp_Msg_Gnk = "構造物係数を入力します"
                    Case 3
                        Dsp_Msg_Gnk = "材料係数を入力します"

                    Case 11
                        Dsp_Msg_Gnk = "かぶりの設定方法を指定します"

                    Case 21
                        Dsp_Msg_Gnk = "塩化物イオン濃度の照査方法を指定します"

                    Case 24
                        Dsp_Msg_Gnk = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 25
                        Dsp_Msg_Gnk = "使用するコンクリートの種類を指定します"

                End Select
            ' sw 5 has an empty case, so buttons on this tab get "".
            Case 5

        End Select
    End Function
    ''' <summary>
    ''' Maps the event sender to the control-type code the message helpers take as sw: 0 text box, 1
    ''' radio button, 2 combo box, 3 check box, 4 group box, 5 button, 6 AEC_GRID. A sender that
    ''' matches none of these types, or is Nothing, also yields 0. Such a sender cannot be told
    ''' apart from a text box and receives text-box hints.
    ''' </summary>
    Public Function Set_Type_Number(ByVal sender As Object) As Integer
        '引数senderはイベントプロシージャで受け取っているオブジェクト
        Set_Type_Number = 0

        ' TypeOf ... Is also matches subclasses, and the first true branch wins. In Windows Forms,
        ' RadioButton and CheckBox derive from ButtonBase, not Button, so the Button test cannot
        ' capture them regardless of branch order.
        If TypeOf sender Is TextBox Then
            'TextBoxがクリックされた時
            Set_Type_Number = 0

        ElseIf TypeOf sender Is RadioButton Then
            'RadioButtonがクリックされた時
            Set_Type_Number = 1

        ElseIf TypeOf sender Is ComboBox Then
            'ComboBoxがクリックされた時
            Set_Type_Number = 2

        ElseIf TypeOf sender Is CheckBox Then
            'CheckBoxがクリックされた時
            Set_Type_Number = 3

        ElseIf TypeOf sender Is GroupBox Then
            'GroupBoxがクリックされた時
            Set_Type_Number = 4

        ElseIf TypeOf sender Is Button Then
            'Buttonがクリックされた時
            Set_Type_Number = 5

        ElseIf TypeOf sender Is AEC_GRID Then
            'Gridがクリックされた時
            Set_Type_Number = 6

        End If

    End Function
End Module
