' Computes moments, shears, deflections and reinforcement for a continuous beam whose spans occupy
' rows 0 to MAX_SPAN of shared module arrays. DoCalc validates the inputs, CalcMembCmq builds each
' span's fixed-end load terms, CalcStress turns them into end and centre moments, shears and
' deflections through SetStress1 (moment distribution) or SetStress2 (fixed coefficients), and
' CalcMembMat then sizes bars and checks moment and shear capacity with GetMa, CalcPt, GetQa and
' the other helpers. The ReadXml routines fill the arrays section by section, and the WriteXml and
' Print routines read the stored results back. Results overwrite columns of dat_f1, dat_f3 and
' dat_i1 in place, so printed and written values come from the last DoCalc run. Printing shares
' page state (cur_x, cur_y, pr_scale_x, pr_gap), which several routines change and then restore.
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports System.Drawing
Module modMain

    '特殊応用1　マルチスパン梁の断面算定
    '特殊応用2　マルチスパン梁の断面算定

    Public Const JOB_NAME As String = "小梁の設計"
    ''' <summary>
    ''' Both IDs go to SetUserInfo in Main, and the program exits before any window opens if that
    ''' call returns False.
    ''' </summary>
    Public Const JOB_ID1 As Integer = 1
    Public Const JOB_ID2 As Integer = 17
    ''' <summary>
    ''' MAX_LOAD is the highest load slot index, so each span holds five loads (slots 0 to 4), kept
    ''' in dat_i1 columns 27-31 and 32-36, dat_f2, dat_i2 and dat_name.
    ''' </summary>
    Public Const MAX_LOAD As Integer = 4
    ''' <summary>
    ''' Upper bound for a load type index: ReadXml2 and ReadCmqData drop types above it, and
    ''' cmq_list is sized by it.
    ''' </summary>
    Public Const MAX_CMQ_TYPE As Integer = 20
    ''' <summary>
    ''' Load types 1-16 are for ordinary spans and types above 16 for cantilevers.
    ''' </summary>
    Public Const MAX_CMQ_NORMAL As Integer = 16
    ''' <summary>
    ''' MAX_SPAN is the highest span row, so every per-span array has ten rows (0 to 9).
    ''' </summary>
    Public Const MAX_SPAN As Integer = 9
    ''' <summary>
    ''' These A_ constants are the highest index of the second dimension of the matching dat_
    ''' arrays, and loops such as the dat_f3 clear in DoCalc run up to them inclusively.
    ''' </summary>
    Public Const A_DATF0 As Integer = 11
    Public Const A_DATF1 As Integer = 39
    Public Const A_DATF2 As Integer = 4
    Public Const A_DATF3 As Integer = 7
    Public Const A_DATI0 As Integer = 21
    Public Const A_DATI1 As Integer = 39
    ''' <summary>
    ''' Indexed by dat_i0(6) for main bars and dat_i0(8) for stirrups; ReadXml4 turns material text
    ''' back into an index by exact match against these four strings.
    ''' </summary>
    Public bar_m_c() As String = {"SD295", "SD345", "SD390", "SD490"}   '主筋の略号
    ''' <summary>
    ''' CalcMembMat reads entries 6 and 7 of this table directly as strength values.
    ''' </summary>
    Public bar_si() As Integer = {195, 295, 215, 345, 215, 390, 195, 195, 295, 215, 490}
    ''' <summary>
    ''' bar_d_c and bar_at are parallel arrays indexed by the chosen bar size; CalcMembMat
    ''' multiplies a bar count by bar_at to get the steel amount used in pt and pw. bar_ft is read
    ''' with the material index as its row and column 0 or 1 depending on dat_i0(14).
    ''' </summary>
    Public bar_d_c() As String = {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"}, bar_at() As Double = {71.0, 127.0, 199.0, 287.0, 387.0, 507.0, 642.0, 794.0, 957.0, 1140.0, 1340.0}, bar_ft(3, 2) As Double

    ''' <summary>
    ''' dat_f1 per span: 0 length in m, 1-2 width and depth in mm, 3 entered self-weight, 4-8 load
    ''' terms CL CR M0 QL QR, 9 stiffness ratio, 10-12 left, centre and right moments, 13-14 shears,
    ''' 15-17 dt, 18-20 moment ratios, 21-22 shear ratios, 23-25 Mcr, 26-28 pt, 29-31 α, 32-34 pw,
    ''' 35 stiffness factor φ, 36 computed self-weight. dat_f3 per span: 0 deflection term sum, 1
    ''' corrected sum, 2 deflection, 3 length over deflection, 4 length over depth, 5 position of
    ''' the peak M0.
    ''' </summary>
    Public dat_f0(A_DATF0) As Double, dat_f1(MAX_SPAN, A_DATF1) As Double, dat_f2(MAX_SPAN, MAX_LOAD, A_DATF2) As Double, dat_f3(MAX_SPAN, A_DATF3) As Double
    ''' <summary>
    ''' dat_i0 as used here: 0 span count, 1 method (0 moment distribution), 2 section design only
    ''' when 0, 3 full centre design, 4 Mcr when 0, 5 concrete kind, 6 main bar material, 7 default
    ''' main bar size, 8 stirrup material, 9 default stirrup size, 10-11 spacing limits, 12 α
    ''' computed when 0, 13 single cantilever, 14 short-term when 1, 15 cantilever ends (1 left, 2
    ''' right, 3 both), 16 M0 search mode, 17 deflection factor, 18 shear option.
    ''' </summary>
    Public dat_i0(A_DATI0) As Integer, dat_i1(MAX_SPAN, A_DATI1) As Integer, dat_i2(MAX_SPAN, MAX_LOAD) As Integer
    Public dat_c1(MAX_SPAN) As String, axis(10) As String, dat_name(MAX_SPAN, MAX_LOAD) As String
    ''' <summary>
    ''' err_num is -1 before any run; DoCalc resets it to 0 and sets a code from 1 to 13 naming the
    ''' first check that failed.
    ''' </summary>
    Public title As String, err_num As Integer = -1

    ''' <summary>
    ''' Row n describes load type n: column 0 holds its parameter count, and columns 1 onward index
    ''' the dis_inp1 and dis_inp2 label tables used to name and format each parameter in XML.
    ''' </summary>
    Public load_def(21, 5) As Integer
    Public dis_inp1(10) As String, dis_inp2(10) As String
    ''' <summary>
    ''' Maps a load type index to the value ReadCmqData returns as nLoad, which ReadXml2 stores in
    ''' dat_i1 columns 32-36.
    ''' </summary>
    Public cmq_list(MAX_CMQ_TYPE) As Integer

    Private Const TAG_LOAD As String = "Load"
    Private Const TAG_LOAD_NAME As String = "LoadName"
    Private Const TAG_PARAMETER As String = "Parameter"
    Private Const TAG_VAL As String = "Val"
    Private Const TAG_VAL_NAME As String = "Name"
    Public Const TAG_SPAN As String = "Span"
    Public Const TAG_CONTENTS1 As String = "基本条件"
    Public Const TAG_CONTENTS2 As String = "準備計算"
    Public Const TAG_CONTENTS3 As String = "応力計算"
    Public Const TAG_CONTENTS4 As String = "断面計算"

    Public pr_new_page As Integer

#Region "Main"
    <STAThread()>
    Sub Main()
        ' Startup stops here when the user check fails, before visual styles are enabled or the
        ' main form is created.
        If SetUserInfo(JOB_ID1, JOB_ID2) = False Then
            Application.Exit()
            Return
        End If
        Application.EnableVisualStyles()
        Application.Run(New frmMain)
    End Sub

    ''' <summary>
    ''' Returns 1 when every step succeeds and 0 on the first failed check, with err_num telling
    ''' which one; later steps run only if earlier ones passed, so partial results may remain in the
    ''' arrays after a failure.
    ''' </summary>
    Public Function DoCalc() As Integer

        Dim flag As Integer, r1 As Double

        ' Setting the return value first makes every Exit Function below return 0.
        DoCalc = 0
        err_num = 0

        '計算前の処理
        For k As Integer = 0 To MAX_SPAN
            ' Columns 4-34 are cleared because CalcMembCmq adds into 4-8 with +=, and the stress
            ' and design steps rewrite 9-34; columns 0-3 and 35 are inputs and are kept.
            For j As Integer = 4 To 34
                dat_f1(k, j) = 0.0
            Next j
            ' The whole dat_f3 row is cleared because column 0 accumulates deflection terms across
            ' loads.
            For j As Integer = 0 To A_DATF3
                dat_f3(k, j) = 0.0
            Next j
        Next k

        ' Only the first dat_i0(0) spans are checked: length under 0.1 gives error 1, width or
        ' depth under 0.1 gives error 2, so the division that follows never sees a depth below
        ' 0.1.
        For k As Integer = 0 To dat_i0(0) - 1
            '初期設定のチェック
            If dat_f1(k, 0) < 0.1 Then
                err_num = 1
            ElseIf dat_f1(k, 1) < 0.1 Or dat_f1(k, 2) < 0.1 Then
                err_num = 2
            End If
            If err_num > 0 Then Exit Function
            ' Length over depth, with length in m and depth in mm; for example 6.0 m and 600 mm
            ' give 1000 × 6.0 / 600 = 10, printed later as 1/10.
            dat_f3(k, 4) = 1000.0 * dat_f1(k, 0) / dat_f1(k, 2)
        Next k

        ' Error 3 is a cantilever flag on a multi-span beam, error 4 the coefficient method
        ' combined with any cantilever, and error 5 an end fixity outside 0 to 1 (with a -0.001
        ' tolerance), checked only when the beam is not a single cantilever.
        If dat_i0(13) = 1 And dat_i0(0) <> 1 Then 'スパンが複数で片持梁のとき
            err_num = 3
        ElseIf dat_i0(1) = 1 And (dat_i0(13) = 1 Or dat_i0(15) > 0) Then
            '固定モーメント法とピン支持、片持梁は併用できない
            err_num = 4
        ElseIf dat_i0(13) = 0 Then
            If dat_f0(0) > 1.0 Or dat_f0(0) < -0.001 Or _
                    dat_f0(1) > 1.0 Or dat_f0(1) < -0.001 Then
                err_num = 5
            End If
        End If
        If err_num > 0 Then Exit Function

        ' The deflection factor must be at least 1, and dat_f0(6), dat_f0(4) and dat_f0(5) must be
        ' positive because CalcStress and CalcMembMat use them as stiffness, strength and cover.
        If dat_i0(17) < 1 Then
            err_num = 6
        ElseIf dat_f0(6) < 0.001 Then
            err_num = 7
        ElseIf dat_f0(4) < 0.001 Then
            err_num = 8
        ElseIf dat_f0(5) < 0.001 Then
            err_num = 9
        End If
        If err_num > 0 Then Exit Function

        ' r1 and flag carry the previous span's length and beam type, so a span flagged in
        ' dat_i1(k, 0) to reuse the previous loads must match them within 0.1 m (error 10) and in
        ' type (error 11). On span 0 r1 is 0, so the flag there fails for any length above 0.1.
        r1 = 0.0 : flag = 0
        For k As Integer = 0 To dat_i0(0) - 1
            If dat_i1(k, 0) = 1 Then
                If Math.Abs(dat_f1(k, 0) - r1) > 0.1 Then
                    err_num = 10
                    Exit Function
                Else
                    If GetBeamType(k) <> flag Then
                        err_num = 11
                        Exit Function
                    End If
                End If
            End If

            ' CalcMembCmq returns 0 only when a load type does not suit the span type (ordinary
            ' versus cantilever).
            If CalcMembCmq(k) = 0 Then
                err_num = 12
                Exit Function
            End If

            r1 = dat_f1(k, 0)
            flag = GetBeamType(k)
        Next k

        ' Stresses are solved only after every span has its load terms, because moment
        ' distribution couples neighbouring spans.
        CalcStress()

        ' Section design runs only when dat_i0(2) is 0; error 13 means the depth minus dt came out
        ' under 0.1 at some position.
        If dat_i0(2) = 0 Then
            For k As Integer = 0 To dat_i0(0) - 1
                If CalcMembMat(k) = 0 Then
                    err_num = 13
                    Exit Function
                End If
            Next k
        End If

        Return 1

    End Function

    '断面算定用の長期荷重時の曲げモーメント、せん断力を求める
    Private Function CalcMembCmq(ByVal k As Integer) As Integer

        Dim cmq(5), head_cmq(5) As Double
        Dim r1 As Double, r2, r3, r4 As Double
        Dim d_len As Double
        Dim center(), head_dmy() As Double
        Dim m_div As Integer '検討の分割数
        Dim divmoment_flag As Integer
        Dim nCmq As Integer
        Dim ax As Double
        Dim flg As Integer, i As Integer
        Dim n_max As Integer, n_min As Integer

        ' A span flagged to reuse the previous loads copies that span's finished terms 4-8 and
        ' deflection sum, which already include the previous span's self-weight, and skips its own
        ' self-weight, so column 36 stays 0 for it.
        If k > 0 And dat_i1(k, 0) = 1 Then
            'ひとつ前の値をコピー
            For i = 4 To 8
                dat_f1(k, i) = dat_f1(k - 1, i)
            Next i
            dat_f3(k, 0) = dat_f3(k - 1, 0)
            Return 1
        End If

        '梁せい、スパン長などの初期定義
        flg = GetBeamType(k)
        d_len = dat_f1(k, 0)
        ' The span is scanned at about 0.01 m steps: for 6.0 m, m_div = 599 points and r1 = 6.0 /
        ' 599; index i later stands for position 0.01 × i.
        m_div = CInt(100.0 * d_len) - 1
        r1 = d_len / m_div
        ReDim center(m_div), head_dmy(0 To m_div)
        For i = 0 To m_div
            center(i) = 0.0
        Next i
        divmoment_flag = 0
        ' The peak-moment search runs only for ordinary spans longer than about 0.11 m and only
        ' when dat_i0(16) is 1; otherwise M0 stays the summed value from the load terms.
        If m_div > 10 And flg = 0 And dat_i0(16) = 1 Then
            divmoment_flag = 1
        End If

        ' Element 0 is the span length and elements 1 to 5 are the load's parameters from dat_f2,
        ' the layout passed to CalcCmq, CalcDivMoment, CalcDisp and PrintLoadShape.
        head_cmq(0) = dat_f1(k, 0)
        For i = 0 To MAX_LOAD
            nCmq = dat_i1(k, 27 + i)
            If nCmq > 0 Then
                ' Types up to MAX_CMQ_NORMAL are accepted only on ordinary spans and types above
                ' it only on cantilevers; a mismatch aborts with 0.
                If flg = 0 And nCmq > MAX_CMQ_NORMAL Then Return 0
                If flg = 1 And nCmq <= MAX_CMQ_NORMAL Then Return 0
                '数値の取得
                For j As Integer = 0 To A_DATF2
                    head_cmq(j + 1) = dat_f2(k, i, j)
                Next j
                '荷重項を求める
                CalcCmq(nCmq, 0, 1, head_cmq, cmq)
                ' A load flagged in dat_i2 (printed as loaded on both sides) counts twice, so its
                ' terms, its moment curve and its deflection are all doubled.
                If dat_i2(k, i) = 1 Then
                    For j As Integer = 1 To 5
                        cmq(j) *= 2.0
                    Next j
                End If
                '和を求める
                For j As Integer = 1 To 5
                    ' cmq(1..5) are added into columns 4 to 8, so the span's terms are the sum
                    ' over its loads.
                    dat_f1(k, j + 3) += cmq(j)
                Next j
                '中央部のM
                If divmoment_flag > 0 Then
                    ' head_dmy is cleared for each load so that center receives only the sum of
                    ' the per-load moment curves.
                    For j As Integer = 0 To m_div
                        head_dmy(j) = 0.0
                    Next j
                    '集中荷重用の計算(片持梁は除く)
                    CalcDivMoment(nCmq, head_cmq, m_div, head_dmy)
                    If dat_i2(k, i) = 1 Then
                        For j As Integer = 0 To m_div
                            head_dmy(j) = head_dmy(j) * 2.0
                        Next j
                    End If
                    For j As Integer = 0 To m_div
                        center(j) = center(j) + head_dmy(j)
                    Next j
                End If
                ' The value left in ax is doubled for two-sided loads and added, scaled by 1e6, to
                ' the deflection sum that CalcStress later divides by stiffness.
                CalcDisp(nCmq, head_cmq, ax)

                If dat_i2(k, i) = 1 Then ax *= 2.0
                dat_f3(k, 0) = dat_f3(k, 0) + 1000000.0 * ax
            End If
        Next i
        ' When the left-end term is almost zero the search result is discarded and M0 keeps the
        ' summed load-term value.
        If Math.Abs(dat_f1(k, 4)) < 0.001 Then divmoment_flag = 0
        If divmoment_flag > 0 Then
            ' Scans points 1 to m_div for the largest positive value above 0.001 and the most
            ' negative below -0.001; the larger in magnitude replaces M0, and its index × 0.01 is
            ' stored as the position, for example index 300 → 3.00 m.
            r2 = 0.001 : r3 = -r2
            n_max = 0 : n_min = 0
            For i = 1 To m_div
                If center(i) > r2 Then
                    r2 = center(i)
                    n_max = i
                End If
                If center(i) < r3 Then
                    r3 = center(i)
                    n_min = i
                End If
            Next i
            If r2 > -r3 Then
                dat_f1(k, 6) = r2
                dat_f3(k, 5) = 0.01 * n_max
            Else
                dat_f1(k, 6) = r3
                dat_f3(k, 5) = 0.01 * n_min
            End If
        End If

        '自重の計算
        r4 = 0.0
        dat_f1(k, 36) = 0.0 '自動計算の自重
        ' With dat_i1(k, 37) = 0 the entered weight is used; otherwise weight is built from
        ' dat_f0(7) × width × (depth − dat_f0(9)) plus dat_f0(8) times width plus twice that
        ' depth, and stays 0 unless both dat_f0(7) and that depth exceed 0.1. Example: 24, 300 mm
        ' and 450 mm give 1e-6 × 24 × 300 × 450 = 3.24 before the second term.
        If dat_i1(k, 37) = 0 Then
            r4 = dat_f1(k, 3)
        Else
            r2 = dat_f1(k, 2) - dat_f0(9) '有効せい
            If dat_f0(7) > 0.1 And r2 > 0.1 Then
                'うま筋を無視しない場合を検討、ψは設定されているとする
                r4 = 0.000001 * dat_f0(7) * dat_f1(k, 1) * r2
                r4 += dat_f0(8) * 0.001 * (dat_f1(k, 1) + 2.0 * r2)
            End If
            dat_f1(k, 36) = r4
        End If
        ' Uniform load on an ordinary span adds wL²/12 to each end term and wL/2 to each shear;
        ' for w = 3.24 and L = 6 that is 9.72 and 9.72. M0 gains wL²/8 (14.58), or at the searched
        ' position x the value w·x·(L − x)/2, written with r1 = x / L.
        If flg = 0 Then
            dat_f1(k, 4) = dat_f1(k, 4) + r4 * d_len * d_len / 12.0
            dat_f1(k, 5) = dat_f1(k, 5) + r4 * d_len * d_len / 12.0
            dat_f1(k, 7) = dat_f1(k, 7) + r4 * d_len / 2.0
            dat_f1(k, 8) = dat_f1(k, 8) + r4 * d_len / 2.0
            If divmoment_flag = 0 Then
                dat_f1(k, 6) = dat_f1(k, 6) + r4 * d_len * d_len / 8.0
            Else
                r1 = dat_f3(k, 5) / d_len
                dat_f1(k, 6) = dat_f1(k, 6) + r4 * d_len * d_len * (r1 - r1 * r1) / 2.0
            End If
        Else
            ' On a cantilever the self-weight gives a root moment wL²/2 and shear wL, and the
            ' unused right-end and centre terms are forced to 0.
            dat_f1(k, 4) = dat_f1(k, 4) + r4 * d_len * d_len / 2.0
            dat_f1(k, 5) = 0.0
            dat_f1(k, 6) = 0.0
            dat_f1(k, 7) = dat_f1(k, 7) + r4 * d_len
            dat_f1(k, 8) = 0.0
        End If
        ' Length is switched to mm for the deflection term: 5wL⁴/384 for an ordinary span and
        ' wL⁴/8 for a cantilever, scaled by 1e-6 and added to the sum CalcStress divides by
        ' stiffness.
        d_len *= 1000.0
        If flg = 0 Then
            r4 = 5.0 * r4 * d_len * d_len * d_len * d_len / 384.0
        Else
            r4 = r4 * d_len * d_len * d_len * d_len / 8.0
        End If
        dat_f3(k, 0) = dat_f3(k, 0) + 0.000001 * r4

        Return 1

    End Function

    '長期、短期応力、変位、変形角
    Private Sub CalcStress()

        Dim dep As Double, bth As Double, et As Double, ix As Double
        Dim i As Integer, k As Integer, mtp As Integer
        Dim ymm As Double
        Dim fup As Double

        ' The deflection factor multiplies every deflection and is floored at 1.
        fup = dat_i0(17)
        If fup < 1 Then fup = 1

        ' dat_f0(6) is entered in units of 10000 (as PrintBasic labels it), and 21000 is used if
        ' the product falls below 0.1.
        et = 10000.0 * dat_f0(6)
        If et < 0.1 Then et = 21000.0
        ' An ordinary or partly cantilevered beam is solved by the method in dat_i0(1); a single
        ' cantilever skips both methods and takes its results straight from the load terms.
        If dat_i0(13) = 0 Then
            If dat_i0(1) = 0 Then
                SetStress1()
            Else
                SetStress2()
            End If
            For k = 0 To dat_i0(0) - 1
                ' Width and depth are converted from mm to 0.1 × mm units before I = bD³/12 is
                ' multiplied by E and by φ when φ exceeds 0.01.
                bth = 0.1 * dat_f1(k, 1)
                dep = 0.1 * dat_f1(k, 2)
                '断面2次モーメント
                ix = bth * dep * dep * dep / 12.0
                '剛性
                ix = et * ix
                If dat_f1(k, 35) > 0.01 Then ix = dat_f1(k, 35) * ix
                mtp = GetBeamType(k)
                ymm = 1000.0 * dat_f1(k, 0)
                If mtp = 0 Then
                    ' For an ordinary span the simple-span deflection term is reduced by (column
                    ' 10 + column 12) × L² / 16 using the solved end moments; a cantilever keeps
                    ' its term unchanged.
                    dat_f3(k, 1) = dat_f3(k, 0) - (dat_f1(k, 10) + dat_f1(k, 12)) * ymm * ymm / 16.0
                Else
                    dat_f3(k, 1) = dat_f3(k, 0)
                End If
                '変位
                dat_f3(k, 2) = fup * dat_f3(k, 1) / ix
                ' The deflection is fup × term / EI scaled by 100, and column 3 becomes length in
                ' mm over its absolute value, with 99999 when the deflection is almost zero so the
                ' printers skip it.
                dat_f3(k, 2) *= 100.0
                If Math.Abs(dat_f3(k, 2)) > 0.001 Then
                    dat_f3(k, 3) = ymm / Math.Abs(dat_f3(k, 2))
                Else
                    dat_f3(k, 3) = 99999.0
                End If
            Next k
        Else
            ' A single cantilever stores its load-term moment and shear at the left end; centre,
            ' right moment and right shear stay 0.
            For i = 10 To 14
                dat_f1(0, i) = 0.0
            Next i
            bth = 0.1 * dat_f1(0, 1)
            dep = 0.1 * dat_f1(0, 2)
            'モーメント
            dat_f1(0, 10) = dat_f1(0, 4)
            dat_f1(0, 13) = dat_f1(0, 7)
            '断面2次モーメント
            ix = bth * dep * dep * dep / 12.0
            '剛性
            ix = et * ix
            If dat_f1(0, 35) > 0.01 Then ix = dat_f1(0, 35) * ix
            '変位計算
            ymm = 1000.0 * dat_f1(0, 0)
            dat_f3(0, 1) = dat_f3(0, 0)
            dat_f3(0, 2) = fup * dat_f3(0, 1) / ix
            dat_f3(0, 2) *= 100.0
            If Math.Abs(dat_f3(0, 2)) > 0.001 Then
                dat_f3(0, 3) = ymm / Math.Abs(dat_f3(0, 2))
            Else
                dat_f3(0, 3) = 99999.0
            End If
        End If

    End Sub

    '長期応力の計算(固定モーメント法)
    Private Sub SetStress1()

        ' kei holds stiffness ratios for spans 1..n, kei1(k, 0/1) the distribution factors at the
        ' left and right ends of span k, kei2 the moments currently being distributed or carried,
        ' and work(k, 0..4) the running left, right and centre moments and the two shears. Rows 0
        ' and n+1 act as dummy spans for the outer supports.
        Dim kei(11), kei1(11, 1), kei2(11, 1), work(11, 4) As Double
        Dim bth As Double, dep As Double
        Dim i As Integer, k As Integer, p As Integer
        Dim n As Integer, work_b As Double, work_c As Double, work_s As Double

        n = dat_i0(0)
        For k = 0 To 11
            kei(k) = 0.0
            For i = 0 To 1
                kei1(k, i) = 0.0
                kei2(k, i) = 0.0
            Next i
            For i = 0 To 4
                work(k, i) = 0.0
            Next i
        Next k

        '梁端の剛度及び存在支点上の荷重比例時の剛度μの計算
        p = 0
        ' Cantilever spans (left one when dat_i0(15) is odd, right one when it is 2 or 3) get
        ' stiffness 0; every other span gets I·φ / L.
        For k = 0 To n - 1
            i = 0
            bth = 0.1 * dat_f1(k, 1)
            dep = 0.1 * dat_f1(k, 2)
            If dat_i0(15) > 0 Then
                If dat_i0(15) Mod 2 = 1 And k = 0 Then i = 1
                If dat_i0(15) >= 2 And k = (n - 1) Then i = 1
            End If
            If i = 0 Then
                work_c = bth * dep * dep * dep / 12.0
                If dat_f1(k, 35) > 0.01 Then work_c = dat_f1(k, 35) * work_c
                dat_f1(k, 9) = work_c / dat_f1(k, 0)
            Else
                dat_f1(k, 9) = 0.0
            End If
            ' And binds tighter than Or here, so the reference span is span 0 without a left
            ' cantilever or span 1 with one; its ratio becomes 1 and later spans are divided by
            ' it, e.g. 100 and 150 become 1.0 and 1.5.
            If dat_i0(15) Mod 2 = 0 And k = 0 Or dat_i0(15) Mod 2 = 1 And k = 1 Then
                work_b = dat_f1(k, 9)
                dat_f1(k, 9) = 1.0
            ElseIf i = 0 Then
                dat_f1(k, 9) = dat_f1(k, 9) / work_b
            End If
            p += 1
            kei(p) = dat_f1(k, 9)
        Next k

        ' At each interior support the right end of the left span gets kei(k−1) / (kei(k−1) +
        ' kei(k)) and the left end of the right span the rest, e.g. 1.0 and 1.5 give 0.4 and 0.6.
        ' A cantilever's ratio of 0 sends the whole unbalanced moment into the neighbouring span.
        p = 1
        For k = 1 To n + 1
            ' The outer end factor is 1 when an end moment is applied or that end carries a
            ' cantilever, otherwise 1 minus the end fixity, e.g. fixity 0.3 gives 0.7.
            If k = 1 Then
                If Math.Abs(dat_f0(2)) > 0.1 Or dat_i0(15) = 1 Or dat_i0(15) = 3 Then
                    kei1(1, 0) = 1.0
                Else
                    kei1(1, 0) = 1.0 - dat_f0(0)
                End If
            ElseIf k = n + 1 Then
                If Math.Abs(dat_f0(3)) > 0.1 Or dat_i0(15) = 2 Then
                    kei1(n, 1) = 1.0
                Else
                    kei1(n, 1) = 1.0 - dat_f0(1)
                End If
            Else
                kei1(k - 1, 1) = kei(k - 1) / (kei(k - 1) + kei(k))
                kei1(k, 0) = 1.0 - kei1(k - 1, 1)
            End If
        Next k

        'マスの両端と中央の固定モーメント値の符号の取り決め
        'プラスは反時計回り

        For k = 1 To n
            ' Fixed-end moments enter with counterclockwise positive: −CL at the left and +CR at
            ' the right; a cantilever contributes its root moment at its supported end and 0 at
            ' its free end.
            If k = 1 And (dat_i0(15) = 1 Or dat_i0(15) = 3) Then
                kei2(k, 0) = 0.0
                kei2(k, 1) = dat_f1(k - 1, 4)
            ElseIf k = n And dat_i0(15) >= 2 Then
                kei2(k, 0) = -dat_f1(k - 1, 4)
                kei2(k, 1) = 0.0
            Else
                kei2(k, 0) = -dat_f1(k - 1, 4)
                kei2(k, 1) = dat_f1(k - 1, 5)
            End If
            work(k, 0) = kei2(k, 0)
            work(k, 1) = kei2(k, 1)
        Next k

        '端モーメントの分配
        If dat_i0(15) = 0 Or dat_i0(15) = 2 Then kei2(0, 1) = dat_f0(2)
        If dat_i0(15) = 0 Or dat_i0(15) = 1 Then kei2(n + 1, 0) = -dat_f0(3)
        ' Three distribution sweeps with a carry-over after the first two, so the result is the
        ' truncated series of three distributions and two carry-overs.
        For i = 0 To 2
            For k = 1 To n + 1
                work_b = kei2(k - 1, 1)
                work_c = kei2(k, 0)
                If Math.Abs(work_b) < 0.001 Then work_b = 0.0
                If Math.Abs(work_c) < 0.001 Then work_c = 0.0
                ' Each joint balances the sum of its two sides, with values under 0.001 taken as
                ' 0; for an unbalance of −10 + 14 = 4 with factors 0.4 and 0.6 the ends receive
                ' −1.6 and −2.4.
                kei2(k - 1, 1) = -(work_b + work_c) * kei1(k - 1, 1)
                kei2(k, 0) = -(work_b + work_c) * kei1(k, 0)
                work(k - 1, 1) = work(k - 1, 1) + kei2(k - 1, 1)
                work(k, 0) = work(k, 0) + kei2(k, 0)
            Next k
            ' Carry-over passes half of each end's new moment to the other end of the same span,
            ' and the halves join the running totals.
            If i <> 2 Then
                For k = 1 To n
                    work_c = kei2(k, 0)
                    work_s = kei2(k, 1)
                    kei2(k, 0) = work_s / 2.0
                    kei2(k, 1) = work_c / 2.0
                    work(k, 0) = work(k, 0) + kei2(k, 0)
                    work(k, 1) = work(k, 1) + kei2(k, 1)
                Next k
            End If
        Next i

        For k = 1 To n
            ' A cantilever span stores only its shear, in the slot of its supported end, and
            ' leaves its centre moment at 0.
            If k = 1 And (dat_i0(15) = 1 Or dat_i0(15) = 3) Then
                work(k, 4) = dat_f1(k - 1, 7)
            ElseIf k = n And dat_i0(15) >= 2 Then
                work(k, 3) = dat_f1(k - 1, 7)
            Else
                ' Centre moment = M0 + (left − right end moments)/2. The shears add the end-moment
                ' change over L to the fixed-end shears and keep only the magnitude.
                work(k, 2) = dat_f1(k - 1, 6) + (work(k, 0) - work(k, 1)) / 2.0
                work(k, 3) = -dat_f1(k - 1, 7)
                work(k, 4) = dat_f1(k - 1, 8)
                work_c = (work(k, 0) + dat_f1(k - 1, 4)) / dat_f1(k - 1, 0)
                work_s = (work(k, 1) - dat_f1(k - 1, 5)) / dat_f1(k - 1, 0)
                work(k, 3) = Math.Abs(work(k, 3) + work_c + work_s)
                work(k, 4) = Math.Abs(work(k, 4) + work_c + work_s)
            End If

            '結果を格納
            dat_f1(k - 1, 10) = -work(k, 0)
            dat_f1(k - 1, 11) = work(k, 2)
            dat_f1(k - 1, 12) = work(k, 1)
            dat_f1(k - 1, 13) = work(k, 3)
            dat_f1(k - 1, 14) = work(k, 4)
        Next k

    End Sub

    '長期応力の計算(RC規準の略算)
    Private Sub SetStress2()

        Dim ixb As Double
        Dim i As Integer, p As Integer, n As Integer

        n = dat_i0(0)
        ' Ends and centre use fixed factors on the load terms: one span 0.6 at both ends; two
        ' spans 0.6 outside and 1.3 at the middle support; three or more 0.6 outside, 1.2 at the
        ' first interior supports and 1.0 inside. Centre moments subtract 0.35, 0.65 or 0.75 × the
        ' mean end term; e.g. one span with CL = CR = 40 and M0 = 60 gives 24, 24 and 46.
        If n = 1 Then
            dat_f1(0, 10) = 0.6 * dat_f1(0, 4)
            dat_f1(0, 12) = 0.6 * dat_f1(0, 5)
            ixb = (dat_f1(0, 4) + dat_f1(0, 5)) / 2.0
            dat_f1(0, 11) = dat_f1(0, 6) - 0.35 * ixb
        ElseIf n = 2 Then
            dat_f1(0, 10) = 0.6 * dat_f1(0, 4)
            dat_f1(0, 12) = 1.3 * dat_f1(0, 5)
            ixb = (dat_f1(0, 4) + dat_f1(0, 5)) / 2.0
            dat_f1(0, 11) = dat_f1(0, 6) - 0.65 * ixb
            dat_f1(1, 10) = 1.3 * dat_f1(1, 4)
            dat_f1(1, 12) = 0.6 * dat_f1(1, 5)
            ixb = (dat_f1(1, 4) + dat_f1(1, 5)) / 2.0
            dat_f1(1, 11) = dat_f1(1, 6) - 0.65 * ixb
        Else
            dat_f1(0, 10) = 0.6 * dat_f1(0, 4)
            dat_f1(0, 12) = 1.2 * dat_f1(0, 5)
            ixb = (dat_f1(0, 4) + dat_f1(0, 5)) / 2.0
            dat_f1(0, 11) = dat_f1(0, 6) - 0.65 * ixb
            i = n - 1
            dat_f1(i, 10) = 1.2 * dat_f1(i, 4)
            dat_f1(i, 12) = 0.6 * dat_f1(i, 5)
            ixb = (dat_f1(i, 4) + dat_f1(i, 5)) / 2.0
            dat_f1(i, 11) = dat_f1(i, 6) - 0.65 * ixb
            For p = 1 To n - 2
                dat_f1(p, 10) = dat_f1(p, 4)
                dat_f1(p, 12) = dat_f1(p, 5)
                ixb = (dat_f1(p, 4) + dat_f1(p, 5)) / 2.0
                dat_f1(p, 11) = dat_f1(p, 6) - 0.75 * ixb
            Next p
        End If
        ' Applied end moments are added after the coefficients, and shears are the fixed-end
        ' shears' magnitudes.
        dat_f1(0, 10) = dat_f1(0, 10) + dat_f0(2)
        dat_f1(n - 1, 12) = dat_f1(n - 1, 12) + dat_f0(3)
        For i = 0 To n - 1
            dat_f1(i, 13) = Math.Abs(dat_f1(i, 7))
            dat_f1(i, 14) = Math.Abs(dat_f1(i, 8))
        Next i
    End Sub

    ''' <summary>
    ''' Designs span n at three positions (left end, centre, right end): picks the tension face,
    ''' finds dt, fills missing bar counts through SetBar, then computes pt, moment ratio, Mcr, α,
    ''' stirrup spacing, pw and shear ratio and writes all of them back to dat_i1 and dat_f1.
    ''' Returns 0 as soon as depth minus dt is under 0.1 at any position.
    ''' </summary>
    Public Function CalcMembMat(ByVal n As Integer) As Integer

        Dim wb As Double, wd As Double, wdc As Double, z As Double
        Dim n_bar As Integer, t_bar As Integer
        Dim pw(,) As Double, pt As Double, wp As Double, ss As Double, wpt As Double
        Dim xsi As Double, wq() As Double
        Dim sbar() As Integer, bth As Double
        Dim wi(,) As Integer, wf(,) As Double
        Dim thl As Double
        Dim i As Integer, j As Integer, k As Integer

        ReDim wi(2, 5), wf(2, 8)

        ' A negative per-span bar size falls back to the defaults dat_i0(7) for main bars and
        ' dat_i0(9) for stirrups.
        If dat_i1(n, 4) < 0 Then
            n_bar = dat_i0(7)
        Else
            n_bar = dat_i1(n, 4)
        End If
        If dat_i1(n, 17) < 0 Then
            t_bar = dat_i0(9)
        Else
            t_bar = dat_i1(n, 17)
        End If
        '断面の上下端筋をコピー
        For i = 0 To 2
            For j = 0 To 3
                ' dat_i1 columns 5+4i to 8+4i hold, for position i, the top first and second layer
                ' counts and then the bottom ones; columns 18+2i and 19+2i hold the stirrup count
                ' and spacing. wf row i holds 0 dt, 1 moment, 2 shear, 3 moment ratio, 4 shear
                ' ratio, 5 Mcr, 6 pt, 7 α, 8 pw.
                wi(i, j) = dat_i1(n, 5 + 4 * i + j)
            Next j
            For j = 0 To 1
                wi(i, 4 + j) = dat_i1(n, 18 + 2 * i + j)
            Next j
            For j = 0 To 8
                wf(i, j) = 0.0
            Next j
            wf(i, 1) = dat_f1(n, 10 + i)
        Next i
        ' Shear is taken only at the two ends; the centre shear stays 0.
        wf(0, 2) = Math.Abs(dat_f1(n, 13))
        wf(2, 2) = Math.Abs(dat_f1(n, 14))

        ReDim wq(1), pw(2, 1), sbar(2)
        bth = dat_f1(n, 1)
        wd = dat_f1(n, 2)
        For i = 0 To 2
            For j = 0 To 1
                pw(i, j) = 0.0
            Next j
            ' At the ends a moment above −0.1 puts tension on the top face (sbar 0) and at the
            ' centre on the bottom face (sbar 1), with negative moments reversing this; 2 × sbar
            ' then selects the counts of the tension face.
            If i <> 1 Then
                If wf(i, 1) > -0.1 Then
                    sbar(i) = 0
                Else
                    sbar(i) = 1
                End If
            Else
                If wf(i, 1) > -0.1 Then
                    sbar(i) = 1
                Else
                    sbar(i) = 0
                End If
            End If
            ' dt is found from the tension-face bars only, and the same value is later passed to
            ' GetMa for both faces.
            wf(i, 0) = GetDt(n_bar, t_bar, wi(i, 2 * sbar(i)), wi(i, 2 * sbar(i) + 1), dat_f0(5))
            If wd - wf(i, 0) < 0.1 Then Return 0
        Next i

        ' wb is dat_f0(4) / 3, doubled when dat_i0(14) is 1; thl comes from bar_ft with column 0
        ' or 1, and in the dat_i0(14) = 0 case bar sizes from index 6 up take bar_si(6) instead.
        wb = dat_f0(4) / 3.0
        If dat_i0(14) = 1 Then wb *= 2.0
        If dat_i0(14) = 0 Then
            thl = bar_ft(dat_i0(6), 0)
            If n_bar >= 6 Then thl = bar_si(6)
        Else
            thl = bar_ft(dat_i0(6), 1)
        End If
        ' SetBar fills counts only where missing and may set sbar(i) to −2; since arrays are
        ' references even when passed ByVal, that mark reaches here and drops the position from
        ' the pt and ratio loops below.
        SetBar(wf, wi, sbar, bth, wd, wb, thl, n_bar, t_bar)

        For i = 0 To 2
            If sbar(i) >= 0 Then
                For j = 0 To 1
                    '全引張鉄筋断面
                    wq(0) = (wi(i, 2 * j) + wi(i, 2 * j + 1)) * bar_at(n_bar)
                    ' Each face's ratio is (first + second layer) × bar_at / (width × (D − dt)),
                    ' e.g. 3 bars of 387 on 300 × 540 give 1161 / 162000 ≈ 0.00717; wf(i, 6) keeps
                    ' the tension face's value.
                    pw(i, j) = wq(0) / (bth * (wd - wf(i, 0)))
                    wf(i, 6) = pw(i, sbar(i))
                Next j
            End If
        Next i

        For i = 0 To 2
            If sbar(i) >= 0 Then
                wpt = pw(i, sbar(i))
                ' wpt is the tension ratio and pt is reused as compression over tension, the r
                ' argument of GetMa.
                pt = pw(i, (sbar(i) + 1) Mod 2) / pw(i, sbar(i))
                ' The ends, and the centre when dat_i0(3) is 1, use the doubly reinforced capacity
                ' from GetMa; otherwise the centre uses pt × b × d_eff × thl × 7/8 × d_eff × 1e-6.
                If i <> 1 Or dat_i0(3) = 1 Then
                    wq(0) = GetMa(bth, wd, wf(i, 0), wf(i, 0), wpt, pt, wb, thl, GetN(dat_f0(4)), wp)
                Else
                    wq(0) = wpt * bth * (wd - wf(i, 0))
                    wq(0) = 0.000001 * wq(0) * thl * (wd - wf(i, 0)) * 7.0 / 8.0
                End If
                ' The ratio is |M| / capacity and stays 0 when the capacity is 0.1 or less.
                If wq(0) > 0.1 Then wf(i, 3) = Math.Abs(wf(i, 1) / wq(0))
                If dat_i0(4) = 0 Then
                    'Mcr
                    wf(i, 5) = GetMcr(bth, wd, wf(i, 0), wf(i, 0), wpt, pt, dat_f0(4), GetN(dat_f0(4)))
                End If
            End If

        Next i

        'Qa
        wb = ConcreteFs(dat_f0(4), dat_i0(5))
        ' Shear strength uses ConcreteFs for the concrete and bar_si(7) for the stirrups in the
        ' dat_i0(14) = 0 case; otherwise it takes bar_ft for the stirrup material and raises the
        ' concrete value by 1.5.
        If dat_i0(14) = 0 Then
            thl = bar_si(7)
        Else
            thl = bar_ft(dat_i0(8), 1)
            wb = 1.5 * wb
        End If
        ' With dat_i0(12) = 0, α = 4 / (M / (Q·d) + 1) clamped to 1..2, using the smallest
        ' effective depth and the largest |M| and |Q| over all positions; e.g. 100, 80 and 0.54 m
        ' give 4 / 3.31 ≈ 1.21. pw(0, 0) and pw(2, 0) serve only as scratch space here.
        If dat_i0(12) = 0 Then
            xsi = wd - wf(0, 0)
            For j = 1 To 2
                If xsi > wd - wf(j, 0) Then xsi = wd - wf(j, 0)
            Next j
            z = 0.001 * xsi
            xsi = Math.Abs(wf(0, 1))
            wdc = Math.Abs(wf(0, 2))
            For j = 1 To 2
                If xsi < Math.Abs(wf(j, 1)) Then xsi = Math.Abs(wf(j, 1))
                If wdc < Math.Abs(wf(j, 2)) Then wdc = Math.Abs(wf(j, 2))
            Next j
            ' A zero largest shear makes this division produce infinity, and α then ends at the
            ' clamp value.
            xsi = xsi / (wdc * z)
            xsi = 4.0 / (xsi + 1.0)
            If xsi < 1.0 Then
                xsi = 1.0
            ElseIf xsi > 2.0 Then
                xsi = 2.0
            End If
            pw(0, 0) = xsi : pw(2, 0) = xsi
        Else
            pw(0, 0) = 1.0 : pw(2, 0) = 1.0
        End If
        wf(0, 7) = pw(0, 0) : wf(2, 7) = pw(2, 0)
        For i = 0 To 2
            ' Spacing is designed only where none was entered (≤ 0): required pw = 2 × (1000Q −
            ' α·b·z·fs) / (b·z·ft) + 0.002, floored at 0.002.
            If wi(i, 5) <= 0 Then
                wq(0) = 0.0
                z = (wd - wf(i, 0)) * 7.0 / 8.0
                pw(0, 0) = 1000.0 * wf(i, 2)
                If pw(0, 0) > 0.1 Then
                    wq(0) = 2.0 * (pw(0, 0) - wf(i, 7) * bth * z * wb)
                    wq(0) = wq(0) / (bth * z * thl) + 0.002
                End If
                If wq(0) < 0.002 Then wq(0) = 0.002
                ' xsi is the spacing at which the entered stirrup count reaches the required pw,
                ' e.g. 2 × 71 / (300 × 0.002) ≈ 236.7.
                xsi = wi(i, 4) * bar_at(t_bar) / (bth * wq(0))
                ' Only when truncated 10 × xsi reaches dat_i0(10) is a spacing set: it starts at
                ' dat_i0(11) and steps down by 25 until it is at most truncated 10 × xsi or at
                ' most dat_i0(10); otherwise the entry stays ≤ 0.
                If Math.Truncate(xsi * 10.0) >= dat_i0(10) Then
                    k = dat_i0(11)
                    Do While True
                        If k <= Math.Truncate(xsi * 10.0) Or k <= dat_i0(10) Then Exit Do
                        k -= 25
                    Loop
                    wi(i, 5) = k
                End If
            End If
        Next i

        For i = 0 To 2
            ' pw is count × bar_at / (b × spacing), left 0 when count or spacing is 0.
            If wi(i, 4) = 0 Or wi(i, 5) = 0 Then
            Else
                wf(i, 8) = (wi(i, 4) * bar_at(t_bar)) / (bth * wi(i, 5))
            End If
        Next i

        'せん断
        For i = 0 To 2
            ' The shear check runs only at the ends and only with a count and spacing present; the
            ' ratio stays 0 when the capacity is 0.1 or less.
            If i <> 1 And wi(i, 4) <> 0 And wi(i, 5) <> 0 Then
                ss = GetQa(bth, wd, wf(i, 0), wb, thl, wf(i, 7), wf(i, 8), dat_i0(14), dat_i0(18))
                If ss > 0.1 Then wf(i, 4) = wf(i, 2) / ss
            End If
        Next i

        '設定データの退避
        For i = 0 To 2
            For j = 0 To 3
                dat_i1(n, 5 + 4 * i + j) = wi(i, j)
            Next j
            dat_i1(n, 18 + 2 * i) = wi(i, 4)
            dat_i1(n, 19 + 2 * i) = wi(i, 5)
            dat_f1(n, 15 + i) = wf(i, 0)
            dat_f1(n, 10 + i) = wf(i, 1)
            dat_f1(n, 18 + i) = wf(i, 3)
            dat_f1(n, 23 + i) = wf(i, 5)
            dat_f1(n, 26 + i) = wf(i, 6)
            dat_f1(n, 29 + i) = wf(i, 7)
            dat_f1(n, 32 + i) = wf(i, 8)
        Next i
        dat_f1(n, 13) = wf(0, 2)
        dat_f1(n, 14) = wf(2, 2)
        dat_f1(n, 21) = wf(0, 4)
        dat_f1(n, 22) = wf(2, 4)

        Return 1

    End Function

    '鉄筋、配筋の最適値を決める
    Private Sub SetBar(ByRef wd(,) As Double, ByRef wi(,) As Integer, _
        ByVal ud() As Integer, ByVal b As Double, ByVal d As Double, _
        ByVal fc As Double, ByVal ft As Double, ByVal bar1 As Integer, _
        ByVal bar2 As Integer)
        Dim work As Double, flag As Integer, work_pt As Double
        Dim tml As Double, xdu As Double
        Dim i As Integer, j As Integer

        Dim work_a(1) As Double

        ' A position keeps its counts when both first-layer counts are positive and not 99; 99 is
        ' the mark written on failure, so such positions are recalculated on every run. Positions
        ' already marked negative are skipped.
        For i = 0 To 2
            If wi(i, 0) > 0 And wi(i, 2) > 0 And wi(i, 0) <> 99 And wi(i, 2) <> 99 Then
            ElseIf ud(i) < 0 Then
                Continue For
            Else
                '必要定着筋比
                work = wd(i, 0)
                For j = 0 To 1
                    work_a(j) = 0.0
                Next j
                ' The centre without dat_i0(3) = 1 uses tension steel only: pt = 1e6·|M| / (ft ×
                ' 7/8 × d_eff) / (b × d_eff), valid only below 0.02.
                If i <> 1 Or dat_i0(3) = 1 Then
                    flag = CalcPt(Math.Abs(wd(i, 1)), b, d, work, work, fc, ft, GetN(dat_f0(4)), work_pt, tml)
                Else
                    work_pt = 0.0
                    tml = 1000000.0 * Math.Abs(wd(i, 1))
                    tml = tml / (ft * (d - work) * 7.0 / 8.0)
                    tml = tml / (b * (d - work))
                    If tml < 0.02 Then
                        flag = 1
                    Else
                        flag = 0
                    End If
                End If
                '必要定着筋比が計算できないとき
                If flag = 0 Then
                    ' When no ratio can be found the position is marked −2 and both faces get 99
                    ' bars.
                    ud(i) = -2
                Else
                    ' The tension face needs pt × b × d_eff and the compression face that amount
                    ' times the CalcPt ratio; the call returns that ratio into work_pt and pt into
                    ' tml, matching CalcPt's parameter order.
                    work_a(ud(i)) = tml * b * (d - work)
                    work_a(((ud(i) + 1) Mod 2)) = work_pt * tml * b * (d - work)
                End If
                For j = 0 To 1
                    If ud(i) >= 0 Then
                        ' Count = truncated area / bar_at + 1, at least 2, with no second layer;
                        ' 1161 / 387 = 3.0 gives 4 bars.
                        xdu = CInt(Math.Truncate(work_a(j) / bar_at(bar1)) + 1.0)
                        If xdu < 2 Then xdu = 2
                    Else
                        xdu = 99.0
                    End If
                    wi(i, 2 * j) = xdu
                    wi(i, 2 * j + 1) = 0
                Next j
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Finds the tension ratio pt and compression-to-tension ratio r whose capacity from GetMa
    ''' meets md, returning 1 on success and 0 when GetPt cannot reach md.
    ''' </summary>
    Public Function CalcPt(ByVal md As Double, ByVal b As Double, ByVal d As Double _
        , ByVal dt As Double, ByVal dc As Double, ByVal fc As Double, ByVal ft As Double _
        , ByVal n As Double, ByRef r As Double, ByRef pt As Double) As Integer

        Dim ma As Double, wpt As Double
        Dim k1 As Double, k2 As Double, m1 As Double, m2 As Double
        Dim al As Double, be As Double, ga As Double
        Dim i As Integer, pt_tmp As Double

        CalcPt = 0
        ' A moment under 0.001 needs no steel, so both outputs are 0 and the call succeeds.
        If md < 0.001 Then
            r = 0.0
            pt = 0.0
            Return 1
        End If
        k1 = 0.0
        k2 = 1.0
        pt_tmp = 0.0001
        ' m1 and m2 are capacities at closed-form ratios ga for r = 0 and r = 1, which split the
        ' moment range into the three cases below.
        al = ft / fc
        be = dc / (d - dt)
        ga = 1.0 / (2.0 * (1.0 + al / n) * al)
        m1 = GetMa(b, d, dt, dc, ga, 0.0, fc, ft, n, ma)
        ga = 1.0 / (2.0 * (1.0 + al / n) * (al * (1.0 + be) - n * (1.0 - be)))
        m2 = GetMa(b, d, dt, dc, ga, 1.0, fc, ft, n, ma)
        ' Below m1 tension steel alone is used, above m2 equal steel on both faces; both of these
        ' fix r and let GetPt search pt.
        If md < m1 Then
            '下筋のみ
            i = GetPt(md, b, d, dt, dc, fc, ft, n, 0.0, wpt)
            r = 0.0
        ElseIf md > m2 Then
            i = GetPt(md, b, d, dt, dc, fc, ft, n, 1.0, wpt)
            r = 1.0
        Else
            ' Between them r is bisected on [0, 1] with pt from the closed form for the current r,
            ' until the interval is within 0.0001; the upper bound is returned as r.
            Do While True
                ga = 0.5 * (k1 + k2)
                wpt = 1.0 / (2.0 * (1.0 + al / n) * (al * (1.0 + ga * be) - n * ga * (1.0 - be)))
                m2 = GetMa(b, d, dt, dc, wpt, ga, fc, ft, n, ma)
                If m2 > md Then
                    k2 = ga
                Else
                    k1 = ga
                End If
                If k2 - k1 <= pt_tmp Then Exit Do
            Loop
            r = k2
            i = 1
        End If
        pt = wpt
        Return i

    End Function

    ''' <summary>
    ''' Bisects pt on [0, 0.02] for a fixed r until the interval is within 0.0001 and returns the
    ''' upper bound, so the capacity at pt is at least md. Returns 0 without searching when even pt
    ''' = 0.02 falls short.
    ''' </summary>
    Private Function GetPt(ByVal md As Double, ByVal b As Double, ByVal d As Double _
        , ByVal dt As Double, ByVal dc As Double, ByVal fc As Double, ByVal ft As Double _
        , ByVal n As Double, ByVal r As Double, ByRef pt As Double) As Integer

        Dim ma As Double, x1 As Double, x2 As Double, x3 As Double, pt_tmp As Double
        Dim wc As Double

        GetPt = 0 : x1 = 0.0 : x2 = 0.02 : pt_tmp = 0.0001
        If md < 0.001 Then pt = 0.0 : Return 1
        ma = GetMa(b, d, dt, dc, x2, r, fc, ft, n, wc)
        If md > ma Then Return 0
        Do
            x3 = (x1 + x2) / 2.0
            ma = GetMa(b, d, dt, dc, x3, r, fc, ft, n, wc)
            If ma > md Then x2 = x3 Else x1 = x3
            If x2 - x1 <= pt_tmp Then Exit Do
        Loop
        pt = x2
        Return 1

    End Function

    ''' <summary>
    ''' Returns the moment capacity from the neutral axis ratio xsi and the smaller of the concrete-
    ''' and steel-governed coefficients; c receives that coefficient. Example: n 15, pt 0.01, r 0
    ''' gives xsi ≈ 0.418; with 7 and 200 as the two stress limits c ≈ min(1.259, 1.722) = 1.259,
    ''' and b 300, e 540 give 1.259 × 300 × 540² × 1e-6 ≈ 110.1.
    ''' </summary>
    Public Function GetMa(ByVal b As Double, ByVal d As Double, ByVal dt As Double _
        , ByVal dc As Double, ByVal pt As Double, ByVal r As Double, ByVal fc As Double _
        , ByVal ft As Double, ByVal n As Double, ByRef c As Double) As Double

        Dim alp As Double, c1 As Double, c2 As Double
        Dim e As Double, ft1 As Double, ft2 As Double, akh As Double
        Dim xsi As Double, z As Double, zd As Double

        e = d - dt
        z = dc / e
        zd = 1.0 + r
        c1 = n * zd - r
        c2 = 2.0 * (n * (1.0 + r * z) - r * z) / pt
        ' The neutral axis comes from the positive root of a quadratic in xsi / pt.
        c1 = Math.Sqrt(c1 * c1 + c2) - (n * zd - r)
        xsi = pt * c1
        '中立軸の位置
        alp = n * (1.0 - xsi) * (3.0 - xsi)
        ' The second term accounts for compression steel through the ratio r and its position z =
        ' dc / e.
        alp -= r * (n - 1.0) * (xsi - z) * (3.0 * z - xsi)
        ft1 = pt * fc * alp / (3.0 * xsi)
        ft2 = pt * ft * alp / (3.0 * n * (1.0 - xsi))
        If ft1 < ft2 Then c = ft1 Else c = ft2
        ' e² × b × 1e-6 converts the coefficient to a moment in the same units as the load terms.
        akh = c * b * e * e * 0.000001
        Return akh

    End Function

    ''' <summary>
    ''' Cracking moment of a reinforced rectangle from a transformed section: centroid ratio zg,
    ''' moment of inertia, section modulus to the far face, then 0.56 × √fc × Z × 1e-6.
    ''' </summary>
    Private Function GetMcr(ByVal b As Double, ByVal d As Double, ByVal dt As Double _
        , ByVal dc As Double, ByVal pt As Double, ByVal r As Double, ByVal fc As Double, ByVal n As Double) As Double
        Dim ig As Double, zg As Double, amc As Double
        Dim ft As Double, f1 As Double, f2 As Double
        ' The section is evaluated with n fixed at 10 whatever value is passed, and r is capped at
        ' 1.
        n = 10.0
        If r > 1.0 Then r = 1.0
        zg = (0.5 + n * pt * (1.0 - dt / d + r * dc / d)) / (1.0 + n * pt * (1.0 + r))
        f1 = 1.0 / 3.0 - zg + zg * zg
        f2 = 1.0 - zg - dt / d
        ft = zg - dc / d
        f1 = 12.0 * f1 + 12.0 * n * pt * (f2 * f2 + ft * ft * r)
        ig = f1 * b * d * d * d / 12.0
        zg = ig / (d * (1.0 - zg))
        amc = 0.00000056 * Math.Sqrt(fc) * zg
        Return amc

    End Function

    ''' <summary>
    ''' Allowable shear 0.001 × b × (d − dt) × 0.875 × stress: concrete only when opt1 = 0 and opt2
    ''' = 1; otherwise concrete plus 0.5 × ft × (pw − 0.002), with pw capped at 0.006 and full α·fs
    ''' when opt1 = 0, or capped at 0.012 with 0.667 × α·fs otherwise.
    ''' </summary>
    Public Function GetQa(ByVal b As Double, ByVal d As Double, ByVal dt As Double _
        , ByVal fs As Double, ByVal ft As Double, ByVal alp As Double, ByVal pw As Double _
        , ByVal opt1 As Integer, ByVal opt2 As Integer) As Double

        Dim wq As Double, work As Double

        If opt1 = 0 And opt2 = 1 Then
            'RC規準p82の項に
            wq = 0.001 * b * (d - dt) * 0.875 * alp * fs
        ElseIf opt1 = 0 Then
            If pw > 0.006 Then
                work = 0.006
            Else
                work = pw
            End If
            ' Example: b 300, d − dt 540, α 1.2, fs 0.7, ft 200, pw 0.004 give 0.001 × 300 × 540 ×
            ' 0.875 × (0.84 + 0.2) ≈ 147.4.
            wq = 0.001 * b * (d - dt) * 0.875 * (alp * fs + 0.5 * ft * (work - 0.002))
        Else
            If pw > 0.012 Then
                work = 0.012
            Else
                work = pw
            End If
            wq = 0.001 * b * (d - dt) * 0.875 * (0.667 * alp * fs + 0.5 * ft * (work - 0.002))
        End If
        Return wq

    End Function

    '最外縁から重心までの距離を求める
    Private Function GetDt(ByVal kei1 As Integer, ByVal kei2 As Integer, ByVal n1 As Integer _
        , ByVal n2 As Integer, ByVal dt_s As Double) As Double
        ' Distance from the outer face to the bar group's centroid: cover plus the stirrup table
        ' entry plus half the main bar entry, then a count-weighted average with a second layer
        ' placed further in.
        Dim dt0 As Double, dt1 As Double, dt2 As Double

        Dim wn() As Integer = {11, 14, 18, 21, 25, 28, 33, 36, 40, 43, 47}
        Dim wxf() As Integer = {10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}

        ' Example: cover 40, kei2 = 0 and kei1 = 5 give dt1 = 40 + 11 + 14 = 65.
        dt0 = wn(kei2) : dt1 = dt_s + dt0 + 0.5 * wn(kei1)
        ' The second layer lies max(1.5 × wxf, 31.25) plus one wn further in; with the example it
        ' sits at 65 + 37.5 + 28 = 130.5, and 4 plus 2 bars average to (260 + 261) / 6 ≈ 86.8.
        If n2 > 0 Then
            dt2 = 1.5 * wxf(kei1)
            If dt2 < 31.25 Then dt2 = 31.25
            dt2 = dt1 + dt2 + wn(kei1)

            dt1 = (n1 * dt1 + n2 * dt2) / (n1 + n2)
        End If

        Return dt1

    End Function

    ''' <summary>
    ''' Returns 1 for a cantilever span and 0 for an ordinary one: every span when dat_i0(13) is 1,
    ''' span 0 when dat_i0(15) is 1 or 3, and the last span when it is 2 or 3.
    ''' </summary>
    Public Function GetBeamType(ByVal k As Integer) As Integer

        Dim flg As Integer

        flg = dat_i0(13)
        If k = 0 And (dat_i0(15) = 1 Or dat_i0(15) = 3) Then
            '片持梁
            flg = 1
        ElseIf k = dat_i0(0) - 1 And (dat_i0(15) = 2 Or dat_i0(15) = 3) Then
            '片持梁
            flg = 1
        End If
        Return flg

    End Function

    ''' <summary>
    ''' Prints the title, a span diagram with axis names and each span's length, width, depth and φ,
    ''' then lines describing the method, fixities, end moments, deflection factor, modulus and,
    ''' when design runs, the load kind and materials.
    ''' </summary>
    Public Sub PrintBasic(ByVal g As Graphics)

        Dim dmy As String, sx1(2) As String
        Dim fn As New Font(pr_font_name, pr_font_size1)
        Dim x1 As Single, y1 As Single, spn As Integer, sp_len As Integer
        Dim i As Integer

        ' Scale and gap are reset because PrintCmq and the diagram routines leave them changed.
        pr_scale_x = 1.0 : pr_scale_y = 1.0
        pr_gap = pr_gap_def
        PrintTitle(g, title, 0)

        'スパン図
        x1 = 8.0 : y1 = 2.5
        PrintFrame(g, x1, y1, 0)
        sp_len = GetSpanLength()
        ' Axis labels are one more than the spans and sit at the support positions, each
        ' GetSpanLength columns apart.
        For spn = 0 To dat_i0(0)
            Print_1(g, fn, 1.2, x1 + spn * sp_len - 0.5, axis(spn))
        Next spn

        Print_1(g, fn, 4.0, 3.0, "L m")
        Print_1(g, fn, 5.0, 3.0, "B mm")
        Print_1(g, fn, 6.0, 3.0, "D mm")
        Print_1(g, fn, 7.0, 2.5, "φ")
        For spn = 1 To dat_i0(0)
            dmy = Form_32(dat_f1(spn - 1, 0))
            Print_1(g, fn, 4.0, x1, dmy)
            dmy = Form_60(dat_f1(spn - 1, 1), 0)
            Print_1(g, fn, 5.0, x1, dmy)
            dmy = Form_60(dat_f1(spn - 1, 2), 0)
            Print_1(g, fn, 6.0, x1, dmy)
            Print_1(g, fn, 7.0, x1, Form_32(dat_f1(spn - 1, 35)))
            x1 += sp_len
        Next spn

        y1 = 8.0
        dmy = "応力計算方法："
        If dat_i0(1) = 0 Then
            dmy &= "固定モーメント法"
        Else
            dmy &= "RC規準による略算"
        End If
        dmy &= ", M0の値："
        If dat_i0(16) = 0 Then
            dmy &= "中央モーメント"
        Else
            dmy &= "最大モーメント"
        End If
        Print_1(g, fn, Inc(y1), 2.0, dmy)
        If dat_i0(1) = 0 Then
            For i = 0 To 1
                sx1(i) = dat_f0(i).ToString("#0.00")
            Next i
            dmy = "固定度：左端 " & sx1(0) & " 右端 " & sx1(1)
            For i = 0 To 1
                sx1(i) = dat_f0(2 + i).ToString("####0")
                If Math.Abs(dat_f0(2 + i)) > 0.1 Then sx1(i) &= "kN･m"
            Next i
            dmy &= ", 作用曲げ：左端 " & sx1(0) & " 右端 " & sx1(1)
            Print_1(g, fn, Inc(y1), 2.0, dmy)
        End If

        dmy = "変形増大係数： " & dat_i0(17)
        dmy &= ", ヤング係数：" & dat_f0(6).ToString("##0.00") & " x 10000N/mm2"
        Print_1(g, fn, Inc(y1), 2.0, dmy)
        If dat_i0(2) = 0 Then
            '断面算定を行う場合、情報を追加
            sx1(0) = "荷重種別："
            If dat_i0(14) = 0 Then
                sx1(0) &= "長期"
            Else
                sx1(0) &= "短期"
            End If
            If dat_i0(5) = 0 Then
                sx1(1) = "Fc"
            Else
                sx1(1) = "Lc"
            End If
            sx1(1) = ", 使用材料：コンクリート " & sx1(1) & dat_f0(4).ToString("###0")
            sx1(2) = " 主筋 " & bar_m_c(dat_i0(6)) & " ST. " & bar_m_c(dat_i0(8))
            Print_1(g, fn, Inc(y1), 2.0, sx1(0) & sx1(1) & sx1(2))
        End If
        ' The shared vertical position advances by y1 line heights, the last row used here.
        cur_y += y1 * line_h

    End Sub

    ''' <summary>
    ''' Prints one block of load terms: all spans from nStart to nEnd are named in the heading, but
    ''' values and load diagrams come from span nStart − 1 only, with diagrams drawn side by side.
    ''' </summary>
    Public Sub PrintCmq(ByVal g As Graphics, ByVal nStart As Integer _
        , ByVal nEnd As Integer, ByVal nFlag As Integer)

        Dim buf As String, p_x As Integer, p_o As Integer, k As Integer, wx As Integer
        Dim fn As New Font(pr_font_name, pr_font_size1)
        Dim fnMiddle As New Font("ＭＳ ゴシック", pr_font_size1)
        Dim fnSmall As New Font(pr_font_name, pr_font_size2)
        Dim sx(10) As String
        Dim center_max As Integer, lin_y As Single, lin_x As Single
        Dim head_cmq() As Double, sh As Single, wpos_y As Integer
        Dim nCmqLine As Integer
        Dim wc As String, k1 As Integer

        If nFlag = 1 Then
            Print_1(g, fnMiddle, 1.0, 2.0, "荷重項の計算")
            cur_y += 2.0 * line_h
        End If

        ' axis(k − 1) and axis(k) bound span k, so nStart is 1-based.
        buf = "・" & axis(nStart - 1) & "-" & axis(nStart)
        For k = nStart + 1 To nEnd
            buf &= ", " & axis(k - 1) & "-" & axis(k)
        Next k
        Print_1(g, fn, 1.0, 2.0, buf)

        ' wpos_y is the 0-based row of span nStart.
        wpos_y = nStart - 1
        sx(0) = "L = " & dat_f1(wpos_y, 0).ToString("##0.00") & "m"
        If dat_i1(wpos_y, 37) = 0 Then
            If dat_f1(wpos_y, 3) < 0.01 Then
                sx(1) = "なし"
            Else
                sx(1) = dat_f1(wpos_y, 3).ToString("##0.00") & "kN/m (直接入力)"
            End If
        Else
            sx(1) = dat_f1(wpos_y, 36).ToString("##0.00") & "kN/m (自動計算)"
        End If
        sx(1) = ", 梁自重 " & sx(1)
        Print_1(g, fn, 2.0, 4.0, sx(0) & sx(1))

        k = GetBeamType(nStart - 1)
        '荷重項：各断面力の式
        For wx = 0 To 4
            sx(wx) = dat_f1(wpos_y, 4 + wx).ToString("#####0")
        Next wx
        If pr_cmq_form = 0 Then
            sh = 10.0
        Else
            sh = 13.0
        End If
        If k = 0 Then
            sx(0) = "CL = " & sx(0) & "kN･m"
            sx(1) = ", CR = " & sx(1) & "kN･m"
            sx(2) = ", M0 = " & sx(2) & "kN･m"
            sx(3) = ", QL = " & sx(3) & "kN"
            sx(4) = ", QR = " & sx(4) & "kN"
            Print_1(g, fn, sh, 4.0, sx(0) & sx(1) & sx(2) & sx(3) & sx(4))
        Else
            sx(0) = "M = " & sx(0) & "kN･m"
            sx(3) = ", Q = " & sx(3) & "kN"
            Print_1(g, fn, sh, 2.0, sx(0) & sx(3))
        End If

        ' The number of loads chooses the diagram size so that up to five diagrams fit across the
        ' page.
        nCmqLine = 0 : ReDim head_cmq(5)
        For wx = 0 To MAX_LOAD
            If dat_i1(wpos_y, 27 + wx) > 0 Then nCmqLine += 1
        Next wx

        '荷重項の長期荷重図を出力する
        '適切な大きさを求める
        If nCmqLine <= 3 Then
            center_max = 160 : lin_y = 35.0 : lin_x = 70.0
        ElseIf nCmqLine = 4 Then
            center_max = 130 : lin_y = 25.0 : lin_x = 50.0
        Else
            center_max = 100 : lin_y = 20.0 : lin_x = 40.0
        End If

        ' The diagram scale is tied to the character width so the diagrams follow the text size.
        pr_scale_x = 23.0 * chrx / 160.0
        pr_scale_y = pr_scale_x

        ' The gap and the current position are saved (p_o holds x, p_x holds y) and restored after
        ' drawing, so the following text starts below the block at a fixed offset.
        k1 = pr_gap : pr_gap = 0
        p_o = cur_x : p_x = cur_y
        cur_x = p_o + 4.0 * chrx : cur_y = p_x + 2.5 * line_h
        head_cmq(0) = dat_f1(wpos_y, 0) : wx = 0
        For k = 0 To MAX_LOAD
            If dat_i1(wpos_y, 27 + k) > 0 Then
                ' Each diagram after the first is shifted right by center_max scaled units.
                If wx > 0 Then cur_x += pr_scale_x * center_max
                wx += 1
                For j As Integer = 0 To A_DATF2
                    head_cmq(j + 1) = dat_f2(wpos_y, k, j)
                Next j
                PrintLoadShape(g, dat_i1(wpos_y, 27 + k), head_cmq, lin_x, lin_y, 90.0)
                wc = wx & "番目の荷重"
                If dat_i2(wpos_y, k) = 1 Then wc &= "（両側）"
                Print_0(g, fnSmall, 0.0, 20.0, wc)
                Print_0(g, fnSmall, 0.0, 20.0 + chry, dat_name(wpos_y, k))
            End If
        Next k
        ' The next line is placed 10 or 13 line heights down to match the row used for the terms,
        ' which depends on pr_cmq_form.
        cur_x = p_o
        If pr_cmq_form = 0 Then
            cur_y = p_x + 10.0 * line_h
        Else
            cur_y = p_x + 13.0 * line_h
        End If
        pr_gap = k1

    End Sub

    ''' <summary>
    ''' Prints the stress results: with moment distribution a drawn frame and moment curve plus
    ''' values placed under each span; with the coefficient method a table of one row per span.
    ''' </summary>
    Public Sub PrintStr(ByVal g As Graphics)
        Dim fn As New Font(pr_font_name, pr_font_size1)
        Dim fnMiddle As New Font("ＭＳ ゴシック", pr_font_size1)

        Dim buf As String, k As Integer, sp As Integer, y1 As Integer
        Dim n_span As Integer

        Print_1(g, fnMiddle, 1.0, 2.0, "応力と変位の計算")
        cur_y += line_h

        n_span = dat_i0(0)
        sp = GetSpanLength()
        ' Values are placed on the span grid of PrintFrame, starting at column 12 and spaced
        ' GetSpanLength apart.
        If dat_i0(1) = 0 Then
            '固定モーメント法のとき
            PrintFrame(g, 12.0, 4.0, 1)
            PrintMomentCurve(g, 12.0, 4.0, sp)
            Print_1(g, fn, 5.0, 3.0, "MC kN･m")
            Print_1(g, fn, 6.0, 3.0, "QL kN")
            Print_1(g, fn, 7.0, 3.0, "QR kN")
            Print_1(g, fn, 8.0, 3.0, "D/L")
            Print_1(g, fn, 9.0, 2.5, "δ  mm")
            Print_1(g, fn, 10.0, 2.5, "δ/L")

            Print_1(g, fn, 2.5, 6.0, Form_60(dat_f1(0, 10), 0))
            For k = 1 To n_span
                Print_1(g, fn, 2.5, 6 + k * sp, Form_60(dat_f1(k - 1, 12), 0))
                ' Column for span k's values, e.g. sp = 10 gives 11, 21, 31.
                y1 = 10 + sp \ 10 + sp * (k - 1)
                Print_1(g, fn, 5.0, y1, Form_60(dat_f1(k - 1, 11), 0))
                Print_1(g, fn, 6.0, y1, Form_60(dat_f1(k - 1, 13), 0))
                Print_1(g, fn, 7.0, y1, Form_60(dat_f1(k - 1, 14), 0))
                buf = "1/" & dat_f3(k - 1, 4).ToString("#####0")
                Print_1(g, fn, 8.0, y1 + 2, buf)
                If dat_f3(k - 1, 3) > 0.1 Then
                    Print_1(g, fn, 9.0, y1, Form_41(dat_f3(k - 1, 2)))
                    buf = "1/" & dat_f3(k - 1, 3).ToString("#####0")
                    Print_1(g, fn, 10.0, y1 + 2, buf)
                End If
            Next k
            For k = 0 To n_span
                Print_1(g, fn, 11.5, 11 + k * sp, axis(k))
            Next k
            cur_y += 12 * line_h
        Else
            Dim dmy(2) As String
            ' Table rows start at 3 and one span per row; y1 ends on the last row and sets how far
            ' cur_y advances.
            Print_4(g, fn, 2.0, 3.0, "軸名", 16.0, "左端M", 23.0, "中央M", 30.0, "右端M (kN･m)")
            Print_3(g, fn, 2.0, 44.0, "D/L", 51.0, "δ(mm)", 60.0, "δ/L")
            For k = 0 To n_span - 1
                y1 = 3 + k
                dmy(0) = axis(k) : dmy(1) = axis(k + 1)
                Print_1(g, fn, y1, 4.0, dmy(0) & "-" & dmy(1))

                For j As Integer = 0 To 2
                    dmy(j) = Form_50(dat_f1(k, 10 + j), 2)
                Next j
                Print_3(g, fn, y1, 15.0, dmy(0), 22.0, dmy(1), 29.0, dmy(2))
                buf = "1/" & dat_f3(k, 4).ToString("#####0")
                Print_1(g, fn, y1, 44.0, buf)
                If dat_f3(k, 3) > 0.1 Then
                    Print_1(g, fn, y1, 49.0, Form_41(dat_f3(k, 2)))
                    buf = "1/" & dat_f3(k, 3).ToString("####0")
                    Print_1(g, fn, y1, 60.0, buf)
                End If
            Next k
            cur_y += y1 * line_h
        End If

    End Sub

    ''' <summary>
    ''' Draws the 14-row design table frame with labels, then fills at most two spans: span nStart −
    ''' 1 in the left half and span nEnd − 1 in the right half when nEnd &gt; nStart.
    ''' </summary>
    Public Sub PrintMat(ByVal g As Graphics, ByVal nStart As Integer _
        , ByVal nEnd As Integer, ByVal nFlag As Integer)

        Dim fn As New Font(pr_font_name, pr_font_size1)
        Dim fnMiddle As New Font("ＭＳ ゴシック", pr_font_size1)

        If nFlag = 1 Then
            Print_1(g, fnMiddle, 1.0, 2.0, "断面計算")
            cur_y += 2.0 * line_h
        End If
        pr_scale_x = 1.0 : pr_scale_y = 1.0
        pr_gap = pr_gap_def
        ' The box and the rule lines use fixed character and line positions that PrintMatOne's
        ' columns depend on.
        PrintBox(g, 2.0 * chrx, line_h, 86.0 * chrx, 14 * line_h, 1)
        Print_1(g, fn, 1.0, 4.0, "符号")
        Print_1(g, fn, 2.0, 4.0, "位置")
        Print_1(g, fn, 3.0, 4.0, "断面 mm")
        Print_1(g, fn, 4.0, 4.0, "dt   mm")
        Print_2(g, fn, 5.0, 4.0, "主筋", 10.0, "上")
        Print_1(g, fn, 6.0, 10.0, "下")
        Print_1(g, fn, 7.0, 4.0, "pt  %")
        If dat_i0(14) = 0 Then
            Print_2(g, fn, 8.0, 4.0, "ML  kN･m", 13.0, "(検定)")
        Else
            Print_2(g, fn, 8.0, 4.0, "MS  kN･m", 13.0, "(検定)")
        End If
        Print_1(g, fn, 9.0, 4.0, "Mcr kN･m")
        Print_1(g, fn, 10.0, 4.0, "ST.")
        Print_1(g, fn, 11.0, 4.0, "pw  %")
        If dat_i0(14) = 0 Then
            Print_2(g, fn, 12.0, 4.0, "QL  kN", 13.0, "(検定)")
        Else
            Print_2(g, fn, 12.0, 4.0, "QS  kN", 13.0, "(検定)")
        End If
        Print_1(g, fn, 13.0, 4.0, "α")
        PrintLine(g, 2.0 * chrx, 2 * line_h, 86.0 * chrx, 2 * line_h, 0, 1)
        PrintLine(g, 2.0 * chrx, 3 * line_h, 86.0 * chrx, 3 * line_h, 0, 1)
        PrintLine(g, 2.0 * chrx, 5 * line_h, 86.0 * chrx, 5 * line_h, 0, 1)
        PrintLine(g, 2.0 * chrx, 10 * line_h, 86.0 * chrx, 10 * line_h, 0, 1)
        PrintLine(g, 2.0 * chrx, 8 * line_h, 86.0 * chrx, 8 * line_h, 0, 1)
        PrintLine(g, 2.0 * chrx, 9 * line_h, 86.0 * chrx, 9 * line_h, 0, 1)
        PrintLine(g, 2.0 * chrx, 12 * line_h, 86.0 * chrx, 12 * line_h, 0, 1)
        PrintLine(g, 20.0 * chrx, line_h, 20.0 * chrx, 14 * line_h, 0, 1)
        PrintLine(g, 53.0 * chrx, line_h, 53.0 * chrx, 14 * line_h, 0, 1)
        PrintLine(g, 31.0 * chrx, 2 * line_h, 31.0 * chrx, 14 * line_h, 0, 1)
        PrintLine(g, 42.0 * chrx, 2 * line_h, 42.0 * chrx, 14 * line_h, 0, 1)
        PrintLine(g, 64.0 * chrx, 2 * line_h, 64.0 * chrx, 14 * line_h, 0, 1)
        PrintLine(g, 75.0 * chrx, 2 * line_h, 75.0 * chrx, 14 * line_h, 0, 1)

        PrintMatOne(g, nStart - 1, 1)
        If nEnd > nStart Then PrintMatOne(g, nEnd - 1, 2)
        cur_y += 13 * line_h

    End Sub

    ''' <summary>
    ''' Fills one span's half of the design table: flg 1 starts at column 19, flg 2 at column 52,
    ''' and each of the three positions takes an 11-column band.
    ''' </summary>
    Private Sub PrintMatOne(ByVal g As Graphics, ByVal m As Integer, ByVal flg As Integer)

        Dim fn As New Font(pr_font_name, pr_font_size1)
        Dim tw As Integer, dt As Integer, buf As String
        Dim j As Integer, top As Integer, i As Integer, yt As Double

        ' Columns follow the box drawn by PrintMat, so these offsets must change together with its
        ' rule lines.
        top = 19 + 33 * (flg - 1)
        Print_1(g, fn, 1.0, top + 2, dat_c1(m))
        Print_3(g, fn, 2.0, top + 2, axis(m) & "端", top + 14, "中 央", top + 24, axis(m + 1) & "端")
        buf = dat_f1(m, 1).ToString("###0") & " x " & dat_f1(m, 2).ToString("###0")
        Print_1(g, fn, 3.0, top + 4, "B x D = " & buf)
        tw = dat_i1(m, 4) : dt = dat_i1(m, 17)
        If tw < 0 Then tw = dat_i0(7)
        If dt < 0 Then dt = dat_i0(9)

        For j = 0 To 2
            Print_1(g, fn, 4.0, top + 5 + 11 * j, Form_50(dat_f1(m, 15 + j), 0))
            For i = 0 To 1
                ' Bar text is "count-size" or "count/second-count-size", the same form ReadXml4
                ' parses back.
                buf = dat_i1(m, 5 + 4 * j + 2 * i)
                If dat_i1(m, 5 + 2 * i + 4 * j + 1) > 0 Then
                    buf &= "/" & dat_i1(m, 5 + 2 * i + 4 * j + 1)
                End If
                buf &= "-" & bar_d_c(tw)
                Print_1(g, fn, 5.0 + i, top + 11 * j, AddSpace(buf, 10))
            Next i
            '引張鉄筋量及び検定比
            yt = 100.0 * dat_f1(m, 26 + j)
            buf = yt.ToString("0.00")
            Print_1(g, fn, 7.0, top + 6 + 11 * j, buf)
            buf = Form_50(Math.Abs(dat_f1(m, 10 + j)), 0)
            Dim wjudge As String
            ' Ratios of 10 and above are shown as 9.99 to keep the column width.
            If dat_f1(m, 18 + j) < 10.0 Then
                wjudge = dat_f1(m, 18 + j).ToString("0.00")
            Else
                wjudge = "9.99"
            End If
            If buf <> "" Then buf &= "(" & wjudge & ")"
            Print_1(g, fn, 8.0, top + 11 * j, buf)
            'Mcr
            wjudge = ""
            If dat_i0(4) = 0 Then
                wjudge = Form_60(dat_f1(m, 23 + j), 0)
            End If
            Print_1(g, fn, 9.0, top + 11 * j - 1, wjudge)
            buf = dat_i1(m, 18 + 2 * j) & "-" & bar_d_c(dt) & "@" & dat_i1(m, 19 + 2 * j)
            Print_1(g, fn, 10.0, top + 11 * j + 1, AddSpace(buf, 10))
            yt = 100.0 * dat_f1(m, 32 + j)
            wjudge = yt.ToString("0.00")
            buf = "(" & wjudge & ")"
            Print_1(g, fn, 11.0, top + 5 + 11 * j, buf)
            If j <> 1 Then
                ' j / 2 is a floating division giving 0 at the left end and 1 at the right, so
                ' columns 13/14 and 21/22 are chosen.
                buf = Form_50(Math.Abs(dat_f1(m, 13 + j / 2)), 0)
                If dat_f1(m, 21 + j / 2) < 10.0 Then
                    wjudge = Format(dat_f1(m, 21 + j / 2), "0.00")
                Else
                    wjudge = "9.99"
                End If
                If buf <> "" Then buf &= "(" & wjudge & ")"
                Print_1(g, fn, 12.0, top + 11 * j, buf)
                Print_1(g, fn, 13.0, top + 5 + 11 * j, Form_22(dat_f1(m, 29 + j)))
            End If
        Next j

    End Sub

    ''' <summary>
    ''' Draws the span line and a support triangle at each support; free ends of cantilevers get no
    ''' triangle, and a single cantilever gets none at all. With nFlag = 1 a tick marks each span
    ''' centre.
    ''' </summary>
    Friend Sub PrintFrame(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single _
        , Optional ByVal nFlag As Integer = 0)

        Dim sp As Integer, sp_len As Integer
        Dim x2 As Single, dx As Single, dy As Single, flg As Integer

        ' Positions are given in character and line units and converted here; pr_gap is zeroed
        ' while drawing and restored at the end.
        sp_len = GetSpanLength() : dx = chrx / 2.0 : dy = line_h / 4.0
        flg = pr_gap : pr_scale_x = 1.0 : pr_scale_y = 1.0 : pr_gap = 0
        x1 *= chrx : y1 *= line_h
        For sp = 0 To dat_i0(0)
            x2 = x1 + sp_len * chrx
            If dat_i0(13) <> 1 Then
                If sp = 0 And (dat_i0(15) = 1 Or dat_i0(15) = 3) Then '片持梁の時　
                    '以降の処理をパス
                ElseIf sp = dat_i0(0) And dat_i0(15) >= 2 Then
                    '同上
                Else
                    PrintLine(g, x1, y1, x1 - dx, y1 + dy, 0, 0)
                    PrintLine(g, x1, y1, x1 + dx, y1 + dy, 0, 0)
                    PrintLine(g, x1 - dx, y1 + dy, x1 + dx, y1 + dy, 0, 0)
                End If
            End If
            If sp < dat_i0(0) And nFlag = 1 Then
                PrintLine(g, x1 + sp_len / 2.0 * chrx, y1 - dy, x1 + sp_len / 2.0 * chrx, y1 + dy, 0, 0)
            End If
            If sp < dat_i0(0) Then
                PrintLine(g, x1, y1, x2, y1, 0, 0)
            End If
            x1 = x2
        Next sp
        pr_gap = flg

    End Sub

    ''' <summary>
    ''' Draws each span's moment as 20 line segments of a parabola, scaled so the largest absolute
    ''' moment spans 1.5 line heights.
    ''' </summary>
    Friend Sub PrintMomentCurve(ByVal g As Graphics, ByVal x1 As Single, ByVal y0 As Single, ByVal p As Integer)

        Dim i As Integer, j As Integer, sbt As Integer
        Dim ftg As Single, fth As Single, ftm As Single
        Dim flg As Integer, nType As Integer
        Dim xfc As Single, y_scale As Single, x_step As Single, xx As Single, yy As Single, i0 As Single, j0 As Single
        Dim ml As Single, mc As Single, mr As Single
        Dim max_moment As Single

        flg = pr_gap
        pr_scale_x = 1.0 : pr_scale_y = 1.0 : pr_gap = 0
        '最大モーメントを計算
        max_moment = Math.Abs(dat_f1(0, 10))
        For i = 1 To dat_i0(0)
            If Math.Abs(dat_f1(i - 1, 11)) > max_moment Then
                max_moment = Math.Abs(dat_f1(i - 1, 11))
            End If
            If Math.Abs(dat_f1(i - 1, 12)) > max_moment Then
                max_moment = Math.Abs(dat_f1(i - 1, 12))
            End If
        Next i
        y_scale = 1.5 * line_h / max_moment

        '開始
        x1 *= chrx : y0 *= line_h
        ml = y_scale * dat_f1(0, 10)

        sbt = 20
        For i = 1 To dat_i0(0)
            xfc = p * chrx
            mc = y_scale * dat_f1(i - 1, 11)
            mr = y_scale * dat_f1(i - 1, 12)
            nType = 0
            ' nType 2 is used for a single cantilever and the right cantilever (root at left),
            ' nType 1 for the left cantilever (root at right), 0 for ordinary spans.
            If dat_i0(13) = 1 Then
                nType = 2
            ElseIf i = 1 And (dat_i0(15) = 1 Or dat_i0(15) = 3) Then
                nType = 1
            ElseIf i = dat_i0(0) And dat_i0(15) >= 2 Then
                nType = 2
            End If
            PrintGrayLine(g, x1, y0, x1, y0 - ml)
            PrintGrayLine(g, x1 + xfc, y0, x1 + xfc, y0 - mr)
            x_step = xfc / sbt

            If nType = 0 Then
                ' These coefficients give f(0) = ml, f(L) = mr and f(L/2) = −mc, so the centre
                ' moment is drawn opposite in sign to the end moments, matching how they are
                ' stored.
                ftg = (2.0 * (mr - ml) + 4.0 * (mc + ml)) / xfc / xfc
                fth = (-4.0 * mc - 3.0 * ml - mr) / xfc
                ftm = ml
                i0 = 0.0
                yy = ftg * i0 * i0 + fth * i0 + ftm
                For j = 1 To sbt
                    j0 = i0 + x_step
                    xx = ftg * j0 * j0 + fth * j0 + ftm
                    PrintGrayLine(g, x1 + i0, y0 - yy, x1 + j0, y0 - xx)
                    i0 = j0 : yy = xx
                Next j
            ElseIf nType = 1 Then
                ' Parabola from 0 at the free left end to mr at the support.
                ftg = mr / xfc / xfc
                i0 = 0.0 : yy = 0.0
                For j = 1 To sbt
                    j0 = i0 + x_step
                    xx = ftg * j0 * j0
                    PrintGrayLine(g, x1 + i0, y0 - yy, x1 + j0, y0 - xx)
                    i0 = j0 : yy = xx
                Next j
            Else
                ' Parabola from ml at the support to 0 at the free right end.
                ftg = ml / xfc / xfc
                i0 = 0.0 : yy = ml
                For j = 1 To sbt
                    j0 = i0 + x_step
                    xx = ftg * (j0 - xfc) * (j0 - xfc)
                    PrintGrayLine(g, x1 + i0, y0 - yy, x1 + j0, y0 - xx)
                    i0 = j0 : yy = xx
                Next j
            End If
            x1 += xfc
            ml = mr
        Next i
        pr_gap = flg
    End Sub

    ''' <summary>
    ''' Draws one gray line offset by the current page position and scale; it draws only when _pdf
    ''' is 0, ignores drawing errors, and disposes the pen in every case.
    ''' </summary>
    Private Sub PrintGrayLine(ByRef g As Graphics, ByVal x1 As Single, ByVal y1 As Single _
        , ByVal x2 As Single, ByVal y2 As Single)

        Dim p As New Pen(Color.Gray)

        p.Width = pr_line_width
        Try
            If _pdf = 0 Then
                g.DrawLine(p, CInt(cur_x + pr_scale_x * x1), CInt(cur_y + pr_scale_y * y1) _
                               , CInt(cur_x + pr_scale_x * x2), CInt(cur_y + pr_scale_y * y2))
            End If
        Catch ex As Exception
            Return
        Finally
            p.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Column width per span, narrowed from 10 to 7 characters for eight or more spans so the frame
    ''' stays on the page.
    ''' </summary>
    Friend Function GetSpanLength() As Integer
        If dat_i0(0) < 8 Then
            Return 10
        Else
            Return 7
        End If
    End Function

#End Region

#Region "データベース用"

    ''' <summary>
    ''' Writes the basic section: one Span element per span with its axes, length, width, depth and
    ''' φ, and Status 1 for a cantilever span, which ReadXml1 uses to rebuild the cantilever flags.
    ''' </summary>
    Public Sub WriteXml1(ByVal sw As StreamWriter)

        Dim stxt As String
        Dim nStatus As Integer
        Dim i As Integer

        PutTagOpen(sw, TAG_CONTENTS1, "", 1)
        For i = 1 To dat_i0(0)
            ' A single-cantilever beam writes dat_i0(13) for every span; otherwise only the
            ' flagged end spans get Status 1.
            nStatus = dat_i0(13)
            If dat_i0(13) = 0 And dat_i0(15) > 0 Then
                If i = 1 And dat_i0(15) Mod 2 = 1 Then nStatus = 1
                If i = dat_i0(0) And dat_i0(15) >= 2 Then nStatus = 1
            End If
            stxt = MakeStrProp("ID", i)
            stxt &= MakeStrProp("Status", nStatus)
            PutTagOpen(sw, TAG_SPAN, stxt, 2)
            PutElement(sw, "左軸", "", axis(i - 1), 3, 0)
            PutElement(sw, "右軸", "", axis(i), 3, 0)
            PutElement(sw, "L", "", dat_f1(i - 1, 0).ToString("#0.00"), 3, 0)
            PutElement(sw, "B", "", dat_f1(i - 1, 1).ToString("#####0"), 3, 0)
            PutElement(sw, "D", "", dat_f1(i - 1, 2).ToString("#####0"), 3, 0)
            PutElement(sw, "φ", "", dat_f1(i - 1, 35).ToString("#0.00"), 3, 0)
            PutTagClose(sw, TAG_SPAN, 2)
        Next i
        PutTagClose(sw, TAG_CONTENTS1, 1)

    End Sub

    ''' <summary>
    ''' Writes the load section: load kind, then per span the axes, length, entered weight, load
    ''' terms and each load through WriteCmqData. Spans with Status 2 write only their axes, since
    ''' they reuse the previous span's loads.
    ''' </summary>
    Public Sub WriteXml2(ByVal sw As StreamWriter)

        Dim stxt As String
        Dim nStatus As Integer
        Dim i As Integer, j As Integer, k As Integer, n As Integer, nCnt As Integer
        Dim sx As String
        Dim f(5) As Double, r(5) As Double, cmq(4) As Double
        Dim nList(4) As Integer, nSs(4) As Integer

        PutTagOpen(sw, TAG_CONTENTS2, "", 1)
        stxt = MakeStrProp("ID", dat_i0(14))
        If dat_i0(14) = 0 Then
            sx = "長期"
        Else
            sx = " 短期"
        End If
        PutElement(sw, "荷重の種別", stxt, sx, 2, 0)
        For k = 1 To dat_i0(0)
            ' Status 2 is written only when the beam has no cantilever end, because any cantilever
            ' setting takes the first branch.
            nStatus = dat_i0(13)
            If dat_i0(13) = 0 And dat_i0(15) > 0 Then
                If k = 1 And dat_i0(15) Mod 2 = 1 Then nStatus = 1
                If k = dat_i0(0) And dat_i0(15) >= 2 Then nStatus = 1
            ElseIf dat_i1(k - 1, 0) = 1 Then
                nStatus = 2
            End If
            stxt = MakeStrProp("ID", k)
            stxt &= MakeStrProp("Status", nStatus)
            PutTagOpen(sw, TAG_SPAN, stxt, 2)
            PutElement(sw, "左軸", "", axis(k - 1), 3, 0)
            PutElement(sw, "右軸", "", axis(k), 3, 0)
            If nStatus <> 2 Then
                n = k - 1
                f(0) = dat_f1(n, 0)
                f(1) = dat_f1(n, 3)
                For j = 0 To 4
                    r(j) = 0.0
                    cmq(j) = dat_f1(n, 4 + j)
                Next j
                ' The written deflection is ten times dat_f3(n, 2).
                r(4) = 10.0 * dat_f3(n, 2)
                r(5) = dat_f3(n, 3)
                PutElement(sw, "L", "", f(0).ToString("#0.00"), 3, 0)
                PutElement(sw, "w", "", f(1).ToString("####0.0"), 3, 0)
                If nStatus = 0 Then
                    For j = 0 To 4
                        If j = 0 Then
                            sx = "CL"
                        ElseIf j = 1 Then
                            sx = "CR"
                        ElseIf j = 2 Then
                            sx = "M0"
                        ElseIf j = 3 Then
                            sx = "QL"
                        Else
                            sx = "QR"
                        End If
                        PutElement(sw, sx, "", cmq(j).ToString("#####0"), 3, 0)
                    Next j
                Else
                    PutElement(sw, "M", "", cmq(0).ToString("#####0"), 3, 0)
                    PutElement(sw, "Q", "", cmq(3).ToString("#####0"), 3, 0)
                    PutElement(sw, "δ", "", r(4).ToString("#####0.0"), 3, 0)
                    PutElement(sw, "δ_L", "", r(5).ToString("#####0"), 3, 0)
                End If

                '荷重データ
                For j = 0 To MAX_LOAD
                    nList(j) = dat_i1(n, 27 + j)
                    nSs(j) = dat_i2(n, j)
                Next j

                ' Loads are numbered from 1 in order, skipping empty slots.
                nCnt = 0
                For j = 0 To MAX_LOAD
                    If nList(j) > 0 Then
                        nCnt += 1
                        For i = 0 To A_DATF2
                            f(i + 1) = dat_f2(n, j, i)
                        Next i
                        WriteCmqData(sw, nList(j), f, nSs(j), dat_name(n, j), nCnt, 3)
                    End If
                Next j

            End If
            PutTagClose(sw, TAG_SPAN, 2)
        Next k
        PutTagClose(sw, TAG_CONTENTS2, 1)

    End Sub

    ''' <summary>
    ''' Writes the stress section: method, deflection factor, modulus, fixities for moment
    ''' distribution, and per span its stiffness ratio, moments, shears and deflection values.
    ''' </summary>
    Public Sub WriteXml3(ByVal sw As StreamWriter)

        Dim stxt As String, sx As String
        Dim k As Integer, n As Integer
        Dim nStatus As Integer

        PutTagOpen(sw, TAG_CONTENTS3, "", 1)

        If dat_i0(1) = 0 Then
            sx = "固定モーメント法"
        Else
            sx = "RC規準に基づく略算"
        End If
        stxt = MakeStrProp("ID", dat_i0(1))
        PutElement(sw, "方法", stxt, sx, 2, 0)
        PutElement(sw, "変位の割増率", "", dat_i0(17), 2, 0)
        PutElement(sw, "E", "", dat_f0(6).ToString("###0.00"), 2, 0)

        If dat_i0(1) = 0 Then
            PutElement(sw, "左固定度", "", dat_f0(0).ToString("##0.00"), 2, 0)
            PutElement(sw, "右固定度", "", dat_f0(1).ToString("##0.00"), 2, 0)
        End If

        For k = 1 To dat_i0(0)
            '配列の1、2ｽﾀｰﾄから0、1ｽﾀｰﾄに換える
            n = k - 1
            nStatus = dat_i0(13)
            If dat_i0(13) = 0 And dat_i0(15) > 0 Then
                If k = 1 And dat_i0(15) Mod 2 = 1 Then nStatus = 1
                If k = dat_i0(0) And dat_i0(15) >= 2 Then nStatus = 1
            End If

            stxt = MakeStrProp("ID", k)
            stxt &= MakeStrProp("Status", nStatus)
            PutTagOpen(sw, TAG_SPAN, stxt, 2)

            PutElement(sw, "左軸", "", axis(k - 1), 3, 0)
            PutElement(sw, "右軸", "", axis(k), 3, 0)
            PutElement(sw, "L", "", dat_f1(k - 1, 0).ToString("#0.00"), 3, 0)
            PutElement(sw, "剛比", "", dat_f1(k - 1, 9).ToString("####0.00"), 3, 0)

            PutElement(sw, "ML", "", dat_f1(n, 10).ToString("#####0"), 3, 0)
            PutElement(sw, "MC", "", dat_f1(n, 11).ToString("#####0"), 3, 0)
            PutElement(sw, "MR", "", dat_f1(n, 12).ToString("#####0"), 3, 0)
            PutElement(sw, "QL", "", dat_f1(n, 13).ToString("#####0"), 3, 0)
            PutElement(sw, "QR", "", dat_f1(n, 14).ToString("#####0"), 3, 0)
            PutElement(sw, "δ", "", dat_f3(n, 2).ToString("#####0.0"), 3, 0)
            PutElement(sw, "δ_L", "", dat_f3(n, 3).ToString("#####0"), 3, 0)
            PutElement(sw, "D_L", "", dat_f3(n, 4).ToString("#####0"), 3, 0)

            PutTagClose(sw, TAG_SPAN, 2)
        Next k

        PutTagClose(sw, TAG_CONTENTS3, 1)

    End Sub

    ''' <summary>
    ''' Writes the design section: options and materials, then per span and per position the
    ''' section, dt, bar text, pt, moment, ratios, Mcr, stirrups, pw, shear and α.
    ''' </summary>
    Public Sub WriteXml4(ByVal sw As StreamWriter)

        Dim i As Integer, j As Integer, k As Integer, n As Integer
        Dim wd As Integer
        Dim stxt As String, sx As String

        PutTagOpen(sw, TAG_CONTENTS4, "", 1)
        stxt = MakeStrProp("ID", dat_i0(3))
        PutElement(sw, "中央部の計算", stxt, "", 2, 0)
        stxt = MakeStrProp("ID", dat_i0(5))
        If dat_i0(5) = 0 Then
            sx = "Fc"
        Else
            sx = "Lc"
        End If
        sx &= dat_f0(4).ToString("###")
        PutElement(sw, "コンクリート材料", stxt, sx, 2, 0)

        PutElement(sw, "主筋材料", "", bar_m_c(dat_i0(6)), 2, 0)
        stxt = MakeStrProp("かぶり厚", dat_f0(5).ToString("#####0"))
        PutElement(sw, "スタラップ筋材料", stxt, bar_m_c(dat_i0(8)), 2, 0)

        For k = 1 To dat_i0(0)
            '配列の1、2ｽﾀｰﾄから0、1ｽﾀｰﾄに換える
            n = k - 1
            ' A span is written only when dat_i1 column 24 is 0 and the first top-layer count at
            ' the left end is positive.
            If dat_i1(n, 24) = 0 And dat_i1(n, 5) > 0 Then

                stxt = dat_c1(n)
                If stxt = "" Then stxt = "-"
                PutTagOpen(sw, TAG_SPAN, MakeStrProp(TAG_VAL_NAME, stxt) _
                           & MakeStrProp("ID", k), 2)

                For i = 0 To 2
                    If i = 0 Then
                        stxt = axis(k - 1) & "端"
                    ElseIf i = 1 Then
                        stxt = "中央"
                    Else
                        stxt = axis(k) & "端"
                    End If

                    PutTagOpen(sw, "Place", MakeStrProp(TAG_VAL_NAME, stxt), 3)
                    PutElement(sw, "B", "", dat_f1(n, 1).ToString("#####0"), 4, 0)
                    PutElement(sw, "D", "", dat_f1(n, 2).ToString("#####0"), 4, 0)
                    PutElement(sw, "dt", "", dat_f1(n, 15 + i).ToString("#####0"), 4, 0)
                    For j = 0 To 1
                        sx = dat_i1(n, 5 + 4 * i + 2 * j)
                        If dat_i1(n, 5 + 2 * j + 4 * i + 1) > 0 Then
                            sx &= "/" & dat_i1(n, 5 + 2 * j + 4 * i + 1)
                        End If
                        wd = dat_i1(n, 4)
                        If wd < 0 Then wd = dat_i0(7)
                        sx &= "-" & bar_d_c(wd)
                        If j = 0 Then
                            PutElement(sw, "上端配筋", "", sx, 4, 0)
                        Else
                            PutElement(sw, "下端配筋", "", sx, 4, 0)
                        End If
                    Next j

                    PutElement(sw, "pt", "", (100.0 * dat_f1(n, 26 + i)).ToString("0.00"), 4, 0)
                    PutElement(sw, "M", "", Math.Abs(dat_f1(n, 10 + i)).ToString("#####0"), 4, 0)
                    PutElement(sw, "検定比M", "", dat_f1(n, 18 + i).ToString("###0.00"), 4, 0)
                    PutElement(sw, "Mcr", "", Math.Abs(dat_f1(n, 23 + i)).ToString("#####0"), 4, 0)

                    sx = dat_i1(n, 18 + 2 * i)
                    wd = dat_i1(n, 17)
                    If wd < 0 Then wd = dat_i0(9)
                    sx &= "-" & bar_d_c(wd) & "@" & dat_i1(n, 19 + 2 * i)
                    PutElement(sw, "ST", "", sx, 4, 0)
                    PutElement(sw, "pw", "", (100.0 * dat_f1(n, 32 + i)).ToString("0.00"), 4, 0)
                    If i <> 1 Then
                        ' i / 2 gives 0 or 1, mapping the left and right ends to shear columns
                        ' 13/14 and ratio columns 21/22.
                        PutElement(sw, "Q", "", Math.Abs(dat_f1(n, 13 + (i / 2))).ToString("#####0"), 4, 0)
                        PutElement(sw, "検定比Q", "", dat_f1(n, 21 + (i / 2)).ToString("##0.00"), 4, 0)
                        PutElement(sw, "α", "", dat_f1(n, 29 + i).ToString("##0.00"), 4, 0)
                    Else
                        PutElement(sw, "Q", "", "0", 4, 0)
                    End If
                    PutTagClose(sw, "Place", 3)
                Next i
                PutTagClose(sw, TAG_SPAN, 2)
            End If
        Next k

        PutTagClose(sw, TAG_CONTENTS4, 1)

    End Sub

    ''' <summary>
    ''' Reads the basic section until its end tag, returning 1 there and 0 on an exception or end of
    ''' input. The span count only rises to the largest Span ID seen, and values are stored only for
    ''' IDs 1 to 10.
    ''' </summary>
    Public Function ReadXml1(ByVal reader As XmlTextReader) As Integer

        Dim wid As Integer = 0
        Dim ws(10) As Integer
        Dim i As Integer

        For i = 0 To 10
            ws(i) = 0
        Next i

        '現在のタグ名
        Dim ctag As String = ""
        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    ctag = reader.Name
                    ' ctag keeps the last element name, so each text node is matched to the
                    ' element that opened it.
                    If ctag = TAG_SPAN Then
                        wid = GetIntAttr(reader, "ID")
                        If 0 < wid And wid <= 10 Then
                            ws(wid) = GetIntAttr(reader, "Status")
                        End If
                        If wid > dat_i0(0) Then dat_i0(0) = wid
                    End If
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    Dim val As String = reader.Value()
                    Select Case ctag
                        Case "左軸"
                            If 0 < wid And wid <= 10 Then axis(wid - 1) = val
                        Case "右軸"
                            If 0 < wid And wid <= 10 Then axis(wid) = val
                        Case "L"
                            If 0 < wid And wid <= 10 Then dat_f1(wid - 1, 0) = StrToFloat(val)
                        Case "B"
                            If 0 < wid And wid <= 10 Then dat_f1(wid - 1, 1) = StrToFloat(val)
                        Case "D"
                            If 0 < wid And wid <= 10 Then dat_f1(wid - 1, 2) = StrToFloat(val)
                        Case "φ"
                            If 0 < wid And wid <= 10 Then dat_f1(wid - 1, 35) = StrToFloat(val)
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    ' At the end the Status values rebuild the cantilever flags: for one span
                    ' dat_i0(13), for several spans dat_i0(15) = 3, 1 or 2 from the first and last
                    ' spans; when neither end is flagged dat_i0(15) is left as it was.
                    If reader.Name = TAG_CONTENTS1 Then
                        If dat_i0(0) = 1 Then
                            dat_i0(13) = ws(1)
                        ElseIf ws(1) = 1 And ws(dat_i0(0)) = 1 Then '複数スパン
                            dat_i0(15) = 3
                        ElseIf ws(1) = 1 Then
                            dat_i0(15) = 1
                        ElseIf ws(dat_i0(0)) = 1 Then '複数スパン
                            dat_i0(15) = 2
                        End If
                        Return 1
                    End If
                End If
            End While
        Catch ex As Exception
            Return 0
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Reads the load section until its end tag; loads are stored per span in the order read, at
    ''' most five, while further loads are still consumed by ReadCmqData.
    ''' </summary>
    Public Function ReadXml2(ByVal reader As XmlTextReader) As Integer

        Dim wid As Integer = 0, nCnt As Integer = 0
        Dim nLoad As Integer, nLoadIndex As Integer, nBoth As Integer
        Dim param(5) As Double, sName As String
        Dim j As Integer

        Dim ctag As String = "" '現在のタグ名
        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    ctag = reader.Name
                    Select Case ctag
                        Case "荷重の種別"
                            dat_i0(14) = GetIntAttr(reader, "ID")
                        Case TAG_SPAN
                            ' nCnt restarts at each span so that loads fill slots from 0.
                            wid = GetIntAttr(reader, "ID")
                            nCnt = 0
                            ' Status 2 marks a span that takes the loads of the previous span.
                            If 0 < wid And wid <= 10 Then
                                If GetIntAttr(reader, "Status") = 2 Then
                                    dat_i1(wid - 1, 0) = 1
                                Else
                                    dat_i1(wid - 1, 0) = 0
                                End If
                            End If
                        Case TAG_LOAD
                            sName = ""
                            ReadCmqData(reader, nLoad, nLoadIndex, param, nBoth, sName)
                            ' Loads are stored in the order read; an unknown type is skipped.
                            If 0 < wid And wid <= 10 And nCnt <= MAX_LOAD And _
                                    0 < nLoadIndex And nLoadIndex <= MAX_CMQ_TYPE Then
                                dat_i1(wid - 1, 27 + nCnt) = nLoadIndex
                                dat_i1(wid - 1, 32 + nCnt) = nLoad
                                For j = 0 To A_DATF2
                                    dat_f2(wid - 1, nCnt, j) = param(j + 1)
                                Next j
                                dat_i2(wid - 1, nCnt) = nBoth
                                dat_name(wid - 1, nCnt) = sName
                                nCnt += 1
                            End If
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    ' Only the entered self-weight w is read back; the load terms are recalculated
                    ' by DoCalc.
                    If ctag = "w" And 0 < wid And wid <= 10 Then dat_f1(wid - 1, 3) = StrToFloat(reader.Value())
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = TAG_CONTENTS2 Then
                        Return 1
                    End If
                End If
            End While
        Catch ex As Exception
            Return 0
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Reads the method, deflection factor, modulus and fixities; stress results in the section are
    ''' ignored because DoCalc recomputes them.
    ''' </summary>
    Public Function ReadXml3(ByVal reader As XmlTextReader) As Integer

        Dim ctag As String = "" '現在のタグ名

        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    ctag = reader.Name
                    If ctag = "方法" Then
                        dat_i0(1) = GetIntAttr(reader, "ID")
                    End If
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    Dim val As String = reader.Value()
                    Select Case ctag
                        Case "変位の割増率"
                            dat_i0(17) = StrToInt(val)
                        Case "E"
                            dat_f0(6) = StrToFloat(val)
                        Case "左固定度"
                            dat_f0(0) = StrToFloat(val)
                        Case "右固定度"
                            dat_f0(1) = StrToFloat(val)
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = TAG_CONTENTS3 Then
                        Return 1
                    End If
                End If
            End While
        Catch ex As Exception
            Return 0
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Reads the design section: options, materials and per span the name and bar data for up to
    ''' three Place elements, parsed by SetBarData1 and SetBarData2.
    ''' </summary>
    Public Function ReadXml4(ByVal reader As XmlTextReader) As Integer

        Dim wid As Integer, wn As Integer, ns As Integer, np As Integer
        Dim orient As Integer
        Dim i As Integer
        Dim ctag As String = "" '現在のタグ名

        Try
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    ctag = reader.Name
                    Select Case ctag
                        Case TAG_SPAN
                            wid = GetIntAttr(reader, "ID")
                            If 0 < wid And wid <= 10 Then
                                dat_c1(wid - 1) = GetStrAttr(reader, TAG_VAL_NAME)
                                np = -1
                            End If
                        Case "Place"
                            ' np counts Place elements within a span as 0, 1 and 2 and is reset to
                            ' −1 at each Span start and end, so bar text outside a Place is
                            ' ignored.
                            np += 1
                        Case "中央部の計算"
                            dat_i0(3) = GetIntAttr(reader, "ID")
                        Case "スタラップ筋材料"
                            dat_f0(5) = GetFloatAttr(reader, "かぶり厚")
                    End Select
                ElseIf reader.NodeType = XmlNodeType.Text Then
                    Dim val As String = reader.Value()
                    Select Case ctag
                        Case "コンクリート材料"
                            SetConcreteData(val, dat_i0(5), dat_f0(4))
                        Case "主筋材料"
                            For i = 0 To 3
                                If val = bar_m_c(i) Then
                                    dat_i0(6) = i
                                End If
                            Next i
                        Case "スタラップ筋材料"
                            For i = 0 To 3
                                If val = bar_m_c(i) Then
                                    dat_i0(8) = i
                                End If
                            Next i
                        Case "上端配筋"
                            ' The third output of SetBarData1 is stored as the span's bar size, so
                            ' the last bar text read sets it for all positions.
                            If np <> -1 Then
                                SetBarData1(val, bar_d_c, 11, wn, ns, orient)
                                dat_i1(wid - 1, 5 + 4 * np) = wn
                                dat_i1(wid - 1, 6 + 4 * np) = ns
                                dat_i1(wid - 1, 4) = orient
                            End If
                        Case "下端配筋"
                            If np <> -1 Then
                                SetBarData1(val, bar_d_c, 11, wn, ns, orient)
                                dat_i1(wid - 1, 7 + 4 * np) = wn
                                dat_i1(wid - 1, 8 + 4 * np) = ns
                                dat_i1(wid - 1, 4) = orient
                            End If
                        Case "ST"
                            If np <> -1 Then
                                ' For stirrups the outputs go to the count, the span's stirrup
                                ' size in column 17, and the spacing.
                                SetBarData2(val, bar_d_c, 11, wn, ns, orient)
                                dat_i1(wid - 1, 18 + 2 * np) = wn
                                dat_i1(wid - 1, 17) = ns
                                dat_i1(wid - 1, 19 + 2 * np) = orient
                            End If
                    End Select
                ElseIf reader.NodeType = XmlNodeType.EndElement Then
                    If reader.Name = TAG_CONTENTS4 Then
                        Return 1
                    ElseIf reader.Name = TAG_SPAN Then
                        np = -1
                    End If
                End If
            End While
        Catch ex As Exception
            Return 0
        End Try

        Return 0

    End Function


#Region "Cmq"

    ''' <summary>
    ''' Writes one load: a Load element with its number, a LoadName carrying the type and two-sided
    ''' flag, and one named Parameter per entry in load_def for that type.
    ''' </summary>
    Public Sub WriteCmqData(ByVal sw As StreamWriter, ByVal nLoadIndex As Integer _
        , ByVal Param() As Double, ByVal nBoth As Integer, ByVal strName As String _
        , ByVal nID As Integer, ByVal nIndent As Integer)

        Dim wt As String = MakeStrProp("Num", nID)
        PutTagOpen(sw, TAG_LOAD, wt, nIndent)
        wt = MakeStrProp("ID", nLoadIndex) & MakeStrProp("Status", nBoth)
        PutElement(sw, TAG_LOAD_NAME, wt, strName, nIndent + 1, 0)
        Dim i As Integer, ss As String
        ' Param is 1-based here, matching the head_cmq layout in which element 0 is the span
        ' length.
        For i = 1 To load_def(nLoadIndex, 0)
            PutTagOpen(sw, TAG_PARAMETER, "", nIndent + 1)
            wt = MakeStrProp(TAG_VAL_NAME, dis_inp1(load_def(nLoadIndex, i)))
            ' Parameters labelled "n" are written as integers, those whose dis_inp2 label is "m"
            ' with two decimals, and the rest with one.
            If dis_inp1(load_def(nLoadIndex, i)) = "n" Then
                ss = Param(i).ToString("####0")
            ElseIf dis_inp2(load_def(nLoadIndex, i)) = "m" Then
                ss = Param(i).ToString("####0.00")
            Else
                ss = Param(i).ToString("#####0.0")
            End If
            PutElement(sw, TAG_VAL, wt, ss, nIndent + 2, 0)
            PutTagClose(sw, TAG_PARAMETER, nIndent + 1)
        Next i
        PutTagClose(sw, TAG_LOAD, nIndent)

    End Sub

    ''' <summary>
    ''' Reads one Load element up to its end tag, returning the type, the cmq_list value, the
    ''' parameters, the two-sided flag and the name through ByRef arguments.
    ''' </summary>
    Public Sub ReadCmqData(ByRef reader As XmlTextReader, ByRef nLoad As Integer _
        , ByRef nLoadIndex As Integer, ByRef Param() As Double _
        , ByRef nBoth As Integer, ByRef strName As String)

        Dim i As Integer
        Dim ss As String, ctag As String
        Dim nId As Integer

        'Num 無視
        nLoad = 0 : nBoth = 0 : nLoadIndex = 0
        For i = 0 To 5
            Param(i) = 0.0
        Next i

        nId = 0 : ctag = ""
        Dim stmp As String = ""
        Do While reader.Read()
            If reader.NodeType = XmlNodeType.Element Then
                ctag = reader.Name
                If ctag = TAG_LOAD_NAME Then
                    nLoadIndex = GetIntAttr(reader, "ID")
                    nBoth = GetIntAttr(reader, "Status")
                    ' A type of 0 or above MAX_CMQ_TYPE stops reading at once; ReadXml2 then skips
                    ' the load through its own range check.
                    If nLoadIndex = 0 Or nLoadIndex > MAX_CMQ_TYPE Then
                        Return
                    End If
                    nLoad = cmq_list(nLoadIndex)
                ElseIf ctag = TAG_VAL Then
                    If nLoadIndex > 0 Then
                        'ID = Name (修正が楽になる)
                        ss = GetStrAttr(reader, TAG_VAL_NAME)
                        nId = 0
                        ' Parameters are matched by their Name attribute rather than by position,
                        ' so their order in the file does not matter and unknown names are
                        ' ignored.
                        For i = 1 To load_def(nLoadIndex, 0)
                            If ss = dis_inp1(load_def(nLoadIndex, i)) Then
                                nId = i
                                Exit For
                            End If
                        Next i
                    End If
                End If
            ElseIf reader.NodeType = XmlNodeType.Text Then
                stmp = reader.Value()
                If ctag = TAG_LOAD_NAME Then
                    strName = stmp
                ElseIf ctag = TAG_VAL Then
                    If nLoadIndex > 0 And nId > 0 Then Param(nId) = StrToFloat(stmp)
                End If
            ElseIf reader.NodeType = XmlNodeType.EndElement Then
                If reader.Name = TAG_LOAD Then
                    Return
                ElseIf reader.Name = TAG_VAL Then
                    ' Clearing nId at each Val end stops stray text from overwriting a parameter.
                    nId = 0
                End If
            End If
        Loop

    End Sub

#End Region


#End Region

End Module
