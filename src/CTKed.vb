''' <summary>
''' Holds one bar layout in two parallel trees: Tkm for outer (sw = 0) and Tks for inner (any other
''' sw). Each is indexed by j (0 main, 1 auxiliary) and k (0 side, 1 top/bottom). Accessors index
''' the arrays directly, so a slot must be sized by RedimAg2 and then RedimTkp before it is read or
''' written.
''' </summary>
Public Class CTKed
    ''' <summary>
    ''' Init takes an upper bound, not a count, so Init(50) gives 51 slots, indices 0 to 50.
    ''' </summary>
    Public Structure TkpData
        Public Nt As Integer
        Public Qp As Double
        Public Rp As Integer
        Public Dxx() As Double ' 0 to n
        Public DDx() As Double ' 0 to n
        Public Dpp() As Double ' 0 to n
        Public Sub Init(ByVal n As Integer)
            ReDim Dxx(n), DDx(n), Dpp(n)
        End Sub
    End Structure
    Public Structure TK_HariData
        Public Ns As Integer
        Public DDx() As Double ' 0 to n
        Public Dpp() As Double ' 0 to n
        Public Sub Init(ByVal n As Integer)
            ReDim DDx(n), Dpp(n)
        End Sub
    End Structure
    ''' <summary>
    ''' Np is the upper bound of tkp, not a count: Np = 2 means three entries.
    ''' </summary>
    Public Structure Ag2Data
        Public Np As Integer
        Public tkp() As TkpData '0 to np
    End Structure
    ''' <summary>
    ''' Na is likewise the upper bound of Tp and Sp, so Na = 0 still holds one entry.
    ''' </summary>
    Public Structure ArgData
        Public Na As Integer
        Public Tp() As Ag2Data ' 0 to Na
        Public Sp() As Double ' 0 to Na
    End Structure

    Private Leng As Double
    Private sw_EK As Integer
    ''' <summary>
    ''' The DDx and Dpp arrays stay Nothing until Init runs, so thDdx and thDpp throw if used before
    ''' it.
    ''' </summary>
    Private Th(3) As TK_HariData ' 0 to 3
    Private Sms(1) As Double ' 0 to 1
    Private Tkm(1, 1) As ArgData ' 0 to 1, 0 to 1
    Private Tks(1, 1) As ArgData ' 0 to 1, 0 to 1

    Sub New()
    End Sub

    ''' <summary>
    ''' Gives each of the four Th entries positions 0 to 50 and discards any earlier values.
    ''' </summary>
    Public Sub Init() ' tk 初期化
        Dim k As Integer
        For k = 0 To 3
            Th(k).Init(50) ' 50本まで
        Next
    End Sub

    ''' <summary>
    ''' ReDim Preserve keeps the existing Tp and Sp entries when m grows and drops those above m
    ''' when it shrinks. New Tp entries have no tkp array until RedimTkp is called for that m.
    ''' </summary>
    Public Sub RedimAg2(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer, ByVal sw As Integer)
        '  j (0 to 1) 0:主筋 1:補助筋
        '  k (0 to 1) 0:側面 1:上下面
        '  m (0 to n)
        '  sw (0:外側  1:内側）を与えて再定義する
        '   Na,Sp()再設定
        If sw = 0 Then
            Tkm(j, k).Na = m
            ReDim Preserve Tkm(j, k).Tp(m), Tkm(j, k).Sp(m)
        Else
            Tks(j, k).Na = m
            ReDim Preserve Tks(j, k).Tp(m), Tks(j, k).Sp(m)
        End If
    End Sub
    ''' <summary>
    ''' As the default property, an instance can be indexed directly as obj(j). Any j outside 0 to 1
    ''' throws.
    ''' </summary>
    Default Public Property TkpSms(ByVal j As Integer) As Double  '0:側面 1:上面 （最大寸法）
        Get
            TkpSms = Sms(j)
        End Get
        Set(ByVal Value As Double)
            Sms(j) = Value
        End Set
    End Property
    Property tkpSp(j As Integer, k As Integer, m As Integer, sw As Integer) As Double
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  sw (0:外側  1:内側）の配筋中心までの距離
            If sw = 0 Then
                tkpSp = Tkm(j, k).Sp(m)
            Else
                tkpSp = Tks(j, k).Sp(m)
            End If
        End Get
        Set(Spp As Double)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  sw (0:外側  1:内側）を与えて中央位置までの距離を設定
            If sw = 0 Then
                Tkm(j, k).Sp(m) = Spp
            Else
                Tks(j, k).Sp(m) = Spp
            End If
        End Set
    End Property

    ''' <summary>
    ''' Tp(m) must already exist, so RedimAg2 must first have been called with at least this m and
    ''' the same j, k and sw.
    ''' </summary>
    Public Sub RedimTkp(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer, ByVal n As Integer, ByVal sw As Integer)
        '  j (0 to 1) 0:主筋 1:補助筋
        '  k (0 to 1) 0:側面 1:上下面
        '  m (0 to n)
        '  n (0 to np)
        '  Sw  0:外側  1:内側
        Dim i As Integer
        If sw = 0 Then
            Tkm(j, k).Tp(m).Np = n
            ' ReDim Preserve also works when tkp is still Nothing and creates it with n + 1
            ' entries.
            ReDim Preserve Tkm(j, k).Tp(m).tkp(n)
            '  初期化
            Tkm(j, k).Tp(m).tkp(n).Init(50) ' 最大の本数
            ' Every entry from 0 to n is re-initialised. Dxx, DDx and Dpp of existing entries are
            ' reset to zero, while Nt, Qp and Rp keep the values kept by Preserve.
            For i = 0 To n
                Tkm(j, k).Tp(m).tkp(i).Init(50) ' 最大の本数
            Next
        Else
            Tks(j, k).Tp(m).Np = n
            ReDim Preserve Tks(j, k).Tp(m).tkp(n)
            For i = 0 To n
                Tks(j, k).Tp(m).tkp(i).Init(50) ' 最大の本数
            Next

        End If
    End Sub

    ''' <summary>
    ''' Setting Np here does not resize tkp. Use RedimTkp so that Np stays equal to the upper bound
    ''' of tkp.
    ''' </summary>
    Public Property tkpNp(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer, ByVal sw As Integer) As Integer
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                tkpNp = Tkm(j, k).Tp(m).Np
            Else
                tkpNp = Tks(j, k).Tp(m).Np
            End If
        End Get
        Set(ByVal n As Integer)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                Tkm(j, k).Tp(m).Np = n
            Else
                Tks(j, k).Tp(m).Np = n
            End If
        End Set
    End Property

    Public Property tkpLng() As Double
        Get
            tkpLng = Leng
        End Get
        Set(ByVal Value As Double)
            Leng = Value
        End Set
    End Property

    Property tkpEKN() As Integer
        Get
            tkpEKN = sw_EK
        End Get
        Set(ByVal Value As Integer)
            sw_EK = Value
        End Set
    End Property

    Property thNs(j As Integer) As Integer
        Get
            thNs = Th(j).Ns
        End Get
        Set(n As Integer)
            Th(j).Ns = n
        End Set
    End Property
    Property thDdx(j As Integer, k As Integer) As Double
        Get
            thDdx = Th(j).DDx(k)
        End Get
        Set(dx As Double)
            Th(j).DDx(k) = dx
        End Set
    End Property

    Property thDpp(j As Integer, k As Integer) As Double
        Get
            thDpp = Th(j).Dpp(k)
        End Get
        Set(dp As Double)
            Th(j).Dpp(k) = dp
        End Set
    End Property

    Property TkpNt(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer _
    , ByVal n As Integer, ByVal sw As Integer) As Integer
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                TkpNt = Tkm(j, k).Tp(m).tkp(n).Nt
            Else
                TkpNt = Tks(j, k).Tp(m).tkp(n).Nt
            End If
        End Get
        Set(ByVal p As Integer)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                Tkm(j, k).Tp(m).tkp(n).Nt = p
            Else
                Tks(j, k).Tp(m).tkp(n).Nt = p

            End If
        End Set
    End Property

    Property TkpQp(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer _
    , ByVal n As Integer, ByVal sw As Integer) As Double
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                TkpQp = Tkm(j, k).Tp(m).tkp(n).Qp
            Else
                TkpQp = Tks(j, k).Tp(m).tkp(n).Qp
            End If
        End Get
        Set(ByVal Qpp As Double)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                Tkm(j, k).Tp(m).tkp(n).Qp = Qpp
            Else

                Tks(j, k).Tp(m).tkp(n).Qp = Qpp
            End If
        End Set
    End Property

    Property TkpRp(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer _
    , ByVal n As Integer, ByVal sw As Integer) As Integer
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                TkpRp = Tkm(j, k).Tp(m).tkp(n).Rp
            Else
                TkpRp = Tks(j, k).Tp(m).tkp(n).Rp
            End If
        End Get
        Set(ByVal Rpp As Integer)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                Tkm(j, k).Tp(m).tkp(n).Rp = Rpp
            Else
                Tks(j, k).Tp(m).tkp(n).Rp = Rpp
            End If
        End Set
    End Property

    ''' <summary>
    ''' p runs 0 to 50, the size set by Init in RedimTkp. The same limit applies to TkpDdx and
    ''' TkpDpp.
    ''' </summary>
    Property TkpDxx(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer _
   , ByVal n As Integer, p As Integer, ByVal sw As Integer) As Double
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  p 本数順位
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                TkpDxx = Tkm(j, k).Tp(m).tkp(n).Dxx(p)
            Else
                TkpDxx = Tks(j, k).Tp(m).tkp(n).Dxx(p)
            End If
        End Get
        Set(ByVal dx As Double)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  p 本数順位
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                Tkm(j, k).Tp(m).tkp(n).Dxx(p) = dx
            Else
                Tks(j, k).Tp(m).tkp(n).Dxx(p) = dx
            End If
        End Set
    End Property
    Property TkpDdx(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer _
   , ByVal n As Integer, p As Integer, ByVal sw As Integer) As Double
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  p 本数順位
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                TkpDdx = Tkm(j, k).Tp(m).tkp(n).DDx(p)
            Else
                TkpDdx = Tks(j, k).Tp(m).tkp(n).DDx(p)
            End If
        End Get
        Set(ByVal dx As Double)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  p 本数順位
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                Tkm(j, k).Tp(m).tkp(n).DDx(p) = dx
            Else
                Tks(j, k).Tp(m).tkp(n).DDx(p) = dx
            End If
        End Set
    End Property

    Property TkpDpp(ByVal j As Integer, ByVal k As Integer, ByVal m As Integer _
 , ByVal n As Integer, p As Integer, ByVal sw As Integer) As Double
        Get
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  p 本数順位
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                TkpDpp = Tkm(j, k).Tp(m).tkp(n).Dpp(p)
            Else
                TkpDpp = Tks(j, k).Tp(m).tkp(n).Dpp(p)
            End If
        End Get
        Set(ByVal dx As Double)
            '  j (0 to 1) 0:主筋 1:補助筋
            '  k (0 to 1) 0:側面 1:上下面
            '  m (0 to n)
            '  n (0 to np)
            '  p 本数順位
            '  Sw  0:外側  1:内側
            If sw = 0 Then
                Tkm(j, k).Tp(m).tkp(n).Dpp(p) = dx
            Else
                Tks(j, k).Tp(m).tkp(n).Dpp(p) = dx
            End If
        End Set
    End Property

End Class
