' Checks copy protection through a key file and the native HASP library. funLogin fills key_tbl
' with a lookup table and reads 12 characters from AECPRO.KEY in the current directory. It maps
' them through that table into Srial_No, validates the result with funChkSrial and only then calls
' HaspLogIn. funLogout calls HaspLogOut with the same constants plus SP_MODE. Both return the
' native integer as an Object, which callers store in SP_MODE.
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices

Module basHaspCheck
    ''' <summary>
    ''' ProgramNum is public because basMenuCheck also passes it to every web licence call.
    ''' </summary>
    Public Const ProgramNum As Integer = 210
    Public Const ProgramNum_old As Integer = 210

    ''' <summary>
    ''' These private constants go unchanged to both HaspLogIn and HaspLogOut, so logout presents
    ''' the same values as login.
    ''' </summary>
    Private Const pass1 As Integer = 4497
    Private Const pass2 As Integer = 2795
    Private Const SeedCode As Integer = 16220  'エンドユーザーの方のみパラメータの変更をお願いいたします

    Private Const RetValue1 As Integer = 33517 'エンドユーザーの方のみパラメータの変更をお願いいたします
    Private Const RetValue2 As Integer = 47607 'エンドユーザーの方のみパラメータの変更をお願いいたします
    Private Const RetValue3 As Integer = 51736 'エンドユーザーの方のみパラメータの変更をお願いいたします
    Private Const RetValue4 As Integer = 4100  'エンドユーザーの方のみパラメータの変更をお願いいたします

    '-----ログイン処理(API)-----
    '引数
    ' SetCode     :シーズコード
    ' ProgramNum  :プログラムコード
    ' pass1       :パスワード1
    ' pass2       :パスワード2
    ' Retvalue1   :返り値1
    ' Retvalue2   :返り値2
    ' RetValue3   :返り値3
    ' RetValue4   :返り値4
    <DllImport("AECHSP32.DLL", EntryPoint:="HaspLogIn", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Function HaspLogIn(ByVal SeedCode As Integer, ByVal ProgramNum As Integer, ByVal pass1 As Integer, ByVal pass2 As Integer, _
                            ByVal RetValue1 As Integer, ByVal RetValue2 As Integer, ByVal RetValue3 As Integer, ByVal RetValue4 As Integer) As Integer
    End Function

    '-----ログオフ処理(API)-----
    '引数
    ' SetCode     :シーズコード
    ' ProgramNum  :プログラムコード
    ' pass1       :パスワード1
    ' pass2       :パスワード2
    ' Retvalue1   :返り値1
    ' Retvalue2   :返り値2
    ' RetValue3   :返り値3
    ' RetValue4   :返り値4
    ' LoginMode   :ログインモード (0:ローカルログイン 1:ネットワークログイン)
    <DllImport("AECHSP32.DLL", EntryPoint:="HaspLogOut", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Public Function HaspLogOut(ByVal SeedCode As Integer, ByVal ProgramNum As Integer, ByVal pass1 As Integer, ByVal pass2 As Integer, _
                             ByVal RetValue1 As Integer, ByVal RetValue2 As Integer, ByVal RetValue3 As Integer, ByVal RetValue4 As Integer, ByVal LoginMode As Integer) As Integer
    End Function

    '-----Protect値取得更に値を判別し有効/無効を返す。更にユーザー登録不備等のチェックを行う
    '-----帰り値 Protect有効(-99/-1/1)  無効(0)
    Public Function funLogin() As Object
        ' Declared as Object so either the fixed mode or the native result can be returned.
        ' Callers assign it to SP_MODE.
        Dim RetMode As Object
        Dim i As Integer
        Dim ENVSP1(12) As String
        Dim ENVSP As String
        Dim Srial_No1(12) As String


        'プロテクトキー値の取得

        For i = 0 To 35
            ' Fills entries 0 to 35 of key_tbl with one character each. These are the only indexes
            ' the mapping below can produce.
            key_tbl(i) = Mid("PRAU03E2BJDCT79GIQ1N8M6W5FVOLX4ZYHKS", i + 1, 1)
        Next

        'プロテクトキー
        Dim DemoFlg As Integer = 1
        ' DemoFlg is fixed at 1, so RetMode starts at -1. That value is returned when the key file
        ' is missing or the serial check fails.
        If DemoFlg = 0 Then
            RetMode = 1
        Else
            RetMode = -1     'デモ版モード
        End If

        For i = 0 To 11
            ENVSP1(i) = ""
        Next
        ' Srial_No is cleared first, so an earlier serial does not survive a call that finds no
        ' key file.
        Srial_No = ""

        'プロテクトキーの有を確認
        ENVSP = CStr(Dir("AECPRO.KEY", vbNormal))   'VBScriptではENVIRONを使う必要があっただけで、VBでは普通にDirで取得可能）

        'プロテクトキーがあるか
        If Len(ENVSP) <> 0 Then
            'プロテクトキー有り

            'プロテクトキー値の取得
            Using sr As New IO.StreamReader("AECPRO.KEY")
                ' Reads exactly 12 characters. At end of file sr.Read returns -1, and
                ' Convert.ToChar(-1) throws, so a shorter file makes funLogin raise an exception.
                For i = 0 To 11
                    ENVSP1(i) = Convert.ToChar(sr.Read)
                Next
            End Using

            'プロテクト値の変換テーブルより実数値に変換する
            For i = 0 To 11
                ' Digits map to indexes 0 to 9, and uppercase letters map to 10 to 35 through Asc
                ' minus 55, so 'A' (65) gives index 10. Any other character leaves its slot
                ' Nothing, which adds nothing when the serial is joined.
                If (Asc(ENVSP1(i)) >= 48 And Asc(ENVSP1(i)) <= 57) Then  '0-9
                    Srial_No1(i) = key_tbl(Asc(ENVSP1(i)) - 48)
                End If
                If (Asc(ENVSP1(i)) >= 65 And Asc(ENVSP1(i)) <= 90) Then  'A-Z
                    Srial_No1(i) = key_tbl(Asc(ENVSP1(i)) - 55)
                End If

                If i = 0 Then
                    Srial_No = Srial_No1(i)
                Else
                    Srial_No = Srial_No & Srial_No1(i)
                End If
            Next

            ' A serial that fails validation returns -1 without calling the native login.
            If funChkSrial(Srial_No) = False Then
                Return RetMode
            End If


            'HASPのパスワードを取得する為ログインエラー時は利用者版とする
            RetMode = HaspLogIn(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4)
        End If
        Return RetMode
    End Function

    Public Function funLogout() As Object
        Dim RetMode As Object
        Dim DemoFlg As Integer = 1
        ' DemoFlg is fixed here too, and RetMode is overwritten by the HaspLogOut result. The
        ' LoginMode argument is the current SP_MODE, usually the result of the last login.
        If DemoFlg = 0 Then
            RetMode = 1
        Else
            RetMode = -1
        End If

        'ログアウト処理（HASPキーを解放する）
        RetMode = HaspLogOut(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4, CInt(SP_MODE))
        Return RetMode
    End Function
End Module
