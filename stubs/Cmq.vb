' Replacement of the outside component library (load-term part): the 20 load types (荷重形), their
' fixed-end moments and shears, simple-beam moments, deflection terms and diagrams, as
' ../shared/LOADS.md fixes them. Written from the program's calls.
Namespace COMPONENT.RC.CTypeMain

    Public Module CmqMod

        ''' <summary>Scale of the load pictures on the screen.</summary>
        Public pic_scale As Single = 1.0F

        Private ReadOnly InpName() As String = {"w", "P", "a", "b", "n", "w1", "w2", "P1", "P2", "", ""}
        Private ReadOnly InpUnit() As String = {"kN/m", "kN", "m", "m", "個", "kN/m", "kN/m", "kN", "kN", "", ""}
        Private ReadOnly TypeName() As String = {"", "等分布荷重", "集中荷重", "等間隔集中荷重", "2点集中荷重",
            "三角形分布荷重(中央最大)", "台形分布荷重(対称)", "三角形分布荷重(右端最大)", "三角形分布荷重(左端最大)",
            "部分等分布荷重", "台形分布荷重(非対称)", "直線分布荷重", "三角形分布荷重(任意点最大)",
            "部分三角形分布荷重(増加)", "部分三角形分布荷重(減少)", "等間隔集中荷重(端部半間隔)", "対称2点集中荷重",
            "片持梁 等分布荷重", "片持梁 集中荷重", "片持梁 三角形分布荷重(固定端最大)", "片持梁 三角形分布荷重(先端最大)"}
        ' Parameter indexes into InpName of each type, in order.
        Private ReadOnly TypeInp()() As Integer = {New Integer() {}, New Integer() {0}, New Integer() {1, 2},
            New Integer() {1, 4}, New Integer() {7, 2, 8, 3}, New Integer() {0}, New Integer() {0, 2},
            New Integer() {0}, New Integer() {0}, New Integer() {0, 2, 3}, New Integer() {0, 2, 3},
            New Integer() {5, 6}, New Integer() {0, 2}, New Integer() {0, 2, 3}, New Integer() {0, 2, 3},
            New Integer() {1, 4}, New Integer() {1, 2}, New Integer() {0}, New Integer() {1, 2},
            New Integer() {0}, New Integer() {0}}

        Public Sub SetCmqDef(ByVal load_def(,) As Integer, ByVal dis_inp1() As String _
            , ByVal dis_inp2() As String, ByVal cmq_list() As Integer)
            For i As Integer = 0 To 10
                dis_inp1(i) = InpName(i)
                dis_inp2(i) = InpUnit(i)
            Next
            For t As Integer = 1 To 20
                load_def(t, 0) = TypeInp(t).Length
                For i As Integer = 1 To TypeInp(t).Length
                    load_def(t, i) = TypeInp(t)(i - 1)
                Next
                cmq_list(t) = t
            Next
        End Sub

        Public Function CmqName(ByVal t As Integer) As String
            If t < 1 Or t > 20 Then Return ""
            Return TypeName(t)
        End Function

        ' Distributed parts as {x1, q1, x2, q2} (linear between), concentrated loads as {a, P}.
        Private Sub GetLoads(ByVal t As Integer, ByVal h() As Double, ByVal segs As List(Of Double()), ByVal pts As List(Of Double()))
            Dim L As Double = h(0)
            Select Case t
                Case 1, 17 : segs.Add(New Double() {0, h(1), L, h(1)})
                Case 2, 18 : pts.Add(New Double() {h(2), h(1)})
                Case 3
                    For i As Integer = 1 To CInt(h(2))
                        pts.Add(New Double() {i * L / (CInt(h(2)) + 1), h(1)})
                    Next
                Case 4
                    pts.Add(New Double() {h(2), h(1)})
                    pts.Add(New Double() {h(4), h(3)})
                Case 5
                    segs.Add(New Double() {0, 0, L / 2, h(1)})
                    segs.Add(New Double() {L / 2, h(1), L, 0})
                Case 6
                    segs.Add(New Double() {0, 0, h(2), h(1)})
                    segs.Add(New Double() {h(2), h(1), L - h(2), h(1)})
                    segs.Add(New Double() {L - h(2), h(1), L, 0})
                Case 7, 20 : segs.Add(New Double() {0, 0, L, h(1)})
                Case 8, 19 : segs.Add(New Double() {0, h(1), L, 0})
                Case 9 : segs.Add(New Double() {h(2), h(1), h(3), h(1)})
                Case 10
                    segs.Add(New Double() {0, 0, h(2), h(1)})
                    segs.Add(New Double() {h(2), h(1), L - h(3), h(1)})
                    segs.Add(New Double() {L - h(3), h(1), L, 0})
                Case 11 : segs.Add(New Double() {0, h(1), L, h(2)})
                Case 12
                    segs.Add(New Double() {0, 0, h(2), h(1)})
                    segs.Add(New Double() {h(2), h(1), L, 0})
                Case 13 : segs.Add(New Double() {h(2), 0, h(3), h(1)})
                Case 14 : segs.Add(New Double() {h(2), h(1), h(3), 0})
                Case 15
                    For i As Integer = 1 To CInt(h(2))
                        pts.Add(New Double() {(i - 0.5) * L / CInt(h(2)), h(1)})
                    Next
                Case 16
                    pts.Add(New Double() {h(2), h(1)})
                    pts.Add(New Double() {L - h(2), h(1)})
            End Select
        End Sub

        ' ∫ q(x)·f(x) dx over [lo, hi] and Σ P·f(a) for lo <= a < hi; exact for polynomials f up to degree 4.
        Private Function Sum(ByVal segs As List(Of Double()), ByVal pts As List(Of Double()) _
            , ByVal f As Func(Of Double, Double), ByVal lo As Double, ByVal hi As Double) As Double
            Dim gx() As Double = {-Math.Sqrt(0.6), 0.0, Math.Sqrt(0.6)}, gw() As Double = {5.0 / 9.0, 8.0 / 9.0, 5.0 / 9.0}
            Dim r As Double = 0.0
            For Each s As Double() In segs
                Dim a As Double = Math.Max(s(0), lo), b As Double = Math.Min(s(2), hi)
                If b > a And s(2) > s(0) Then
                    For i As Integer = 0 To 2
                        Dim x As Double = 0.5 * (a + b) + 0.5 * (b - a) * gx(i)
                        Dim q As Double = s(1) + (s(3) - s(1)) * (x - s(0)) / (s(2) - s(0))
                        r += 0.5 * (b - a) * gw(i) * q * f(x)
                    Next
                End If
            Next
            For Each p As Double() In pts
                If p(0) >= lo And p(0) < hi Then r += p(1) * f(p(0))
            Next
            Return r
        End Function

        ' Simple-beam moment at x (sagging positive).
        Private Function Moment(ByVal segs As List(Of Double()), ByVal pts As List(Of Double()), ByVal L As Double, ByVal x As Double) As Double
            Dim ql As Double = Sum(segs, pts, Function(u) (L - u) / L, 0.0, L + 0.000001)
            Return ql * x - Sum(segs, pts, Function(u) x - u, 0.0, x)
        End Function

        ''' <summary>
        ''' Load terms of type t into cmq(n + 1 .. n + 5), multiplied by r: CL, CR, M0, QL, QR for an
        ''' ordinary span; M, 0, 0, Q, 0 for a cantilever.
        ''' </summary>
        Public Sub CalcCmq(ByVal t As Integer, ByVal n As Integer, ByVal r As Double, ByVal head() As Double, ByVal cmq() As Double)
            Dim segs As New List(Of Double()), pts As New List(Of Double())
            Dim L As Double = head(0), e As Double = L + 0.000001
            Dim c(4) As Double
            GetLoads(t, head, segs, pts)
            If t <= 16 Then
                c(0) = Sum(segs, pts, Function(x) x * (L - x) * (L - x) / (L * L), 0.0, e)
                c(1) = Sum(segs, pts, Function(x) x * x * (L - x) / (L * L), 0.0, e)
                c(2) = Moment(segs, pts, L, L / 2.0)
                ' Fixed-end shears: the simple-beam reactions and the end-moment difference over L.
                c(3) = Sum(segs, pts, Function(x) (L - x) / L, 0.0, e) + (c(0) - c(1)) / L
                c(4) = Sum(segs, pts, Function(x) 1.0, 0.0, e) - c(3)
            Else
                c(0) = Sum(segs, pts, Function(x) x, 0.0, e)
                c(3) = Sum(segs, pts, Function(x) 1.0, 0.0, e)
            End If
            For i As Integer = 0 To 4
                cmq(n + 1 + i) = r * c(i)
            Next
        End Sub

        ''' <summary>m(j) = the simple-beam moment at x = j·L/m_div, j = 0 .. m_div.</summary>
        Public Sub CalcDivMoment(ByVal t As Integer, ByVal head() As Double, ByVal m_div As Integer, ByVal m() As Double)
            Dim segs As New List(Of Double()), pts As New List(Of Double())
            GetLoads(t, head, segs, pts)
            For j As Integer = 0 To m_div
                m(j) = Moment(segs, pts, head(0), j * head(0) / m_div)
            Next
        End Sub

        ''' <summary>ax = EI·δ (kN·m3): at L/2 of a simple beam, or at the tip of a cantilever.</summary>
        Public Sub CalcDisp(ByVal t As Integer, ByVal head() As Double, ByRef ax As Double)
            Dim segs As New List(Of Double()), pts As New List(Of Double())
            Dim L As Double = head(0), c As Double = L / 2.0
            GetLoads(t, head, segs, pts)
            If t <= 16 Then
                ax = Sum(segs, pts, Function(a) (L - a) * c * (L * L - (L - a) * (L - a) - c * c) / (6.0 * L), c, L + 0.000001)
                ax += Sum(segs, pts, Function(a) a * (L - c) * (L * L - a * a - (L - c) * (L - c)) / (6.0 * L), 0.0, c)
            Else
                ax = Sum(segs, pts, Function(a) a * a * (3.0 * L - a) / 6.0, 0.0, L + 0.000001)
            End If
        End Sub

        ''' <summary>
        ''' Draws the load diagram of type t from cur_x, cur_y in units scaled by pr_scale_x and
        ''' pr_scale_y: the beam lin_x long at height base, the loads up to lin_y above it, and the
        ''' values in two lines under it.
        ''' </summary>
        Public Sub PrintLoadShape(ByVal g As Graphics, ByVal t As Integer, ByVal head() As Double _
            , ByVal lin_x As Single, ByVal lin_y As Single, ByVal base As Single)
            Dim segs As New List(Of Double()), pts As New List(Of Double())
            Dim L As Double = head(0)
            If t < 1 Or t > 20 Or L <= 0.0 Then Return
            GetLoads(t, head, segs, pts)
            Dim pn As New Pen(Color.Black, pr_line_width), pl As New Pen(Color.DimGray, pr_line_width)
            Dim fn As New Font(pr_font_name, pr_font_size2)
            Dim X As Func(Of Double, Single) = Function(u) CSng(cur_x + pr_gap + pr_scale_x * u)
            Dim Y As Func(Of Double, Single) = Function(v) CSng(cur_y + pr_scale_y * v)
            Dim sx As Double = lin_x / L, qmax As Double = 0.0
            For Each s As Double() In segs
                qmax = Math.Max(qmax, Math.Max(Math.Abs(s(1)), Math.Abs(s(3))))
            Next

            ' 梁と支点
            g.DrawLine(pn, X(0), Y(base), X(lin_x), Y(base))
            Dim d As Single = lin_y / 8.0F
            If t <= 16 Then
                For Each u As Single In New Single() {0.0F, lin_x}
                    g.DrawPolygon(pn, New PointF() {New PointF(X(u), Y(base)), New PointF(X(u - d), Y(base + 1.5 * d)), New PointF(X(u + d), Y(base + 1.5 * d))})
                Next
            Else
                g.DrawLine(pn, X(0), Y(base - 2 * d), X(0), Y(base + 2 * d))
                For i As Integer = -2 To 1
                    g.DrawLine(pn, X(0), Y(base + i * d), X(-d), Y(base + (i + 1) * d))
                Next
            End If

            ' 分布荷重
            For Each s As Double() In segs
                If qmax > 0.0 And s(2) > s(0) Then
                    Dim h1 As Double = lin_y * s(1) / qmax, h2 As Double = lin_y * s(3) / qmax
                    g.DrawLine(pl, X(sx * s(0)), Y(base), X(sx * s(0)), Y(base - h1))
                    g.DrawLine(pl, X(sx * s(0)), Y(base - h1), X(sx * s(2)), Y(base - h2))
                    g.DrawLine(pl, X(sx * s(2)), Y(base - h2), X(sx * s(2)), Y(base))
                    Dim n As Integer = Math.Max(1, CInt(6 * (s(2) - s(0)) / L))
                    For i As Integer = 1 To n - 1
                        Dim u As Double = s(0) + (s(2) - s(0)) * i / n
                        Dim h As Double = h1 + (h2 - h1) * i / n
                        If h > d Then DrawArrow(g, pl, X(sx * u), Y(base - h), Y(base))
                    Next
                End If
            Next
            ' 集中荷重
            For Each p As Double() In pts
                DrawArrow(g, pn, X(sx * p(0)), Y(base - lin_y), Y(base))
            Next

            ' 数値
            Dim s1 As String = "", s2 As String = "L=" & L.ToString("0.00")
            For i As Integer = 1 To TypeInp(t).Length
                Dim k As Integer = TypeInp(t)(i - 1)
                Dim v As String
                If InpName(k) = "n" Then
                    v = head(i).ToString("0")
                ElseIf InpUnit(k) = "m" Then
                    v = head(i).ToString("0.00")
                Else
                    v = head(i).ToString("0.0")
                End If
                If InpUnit(k) = "m" Or InpName(k) = "n" Then
                    s2 &= " " & InpName(k) & "=" & v
                Else
                    s1 &= InpName(k) & "=" & v & " "
                End If
            Next
            DrawText(g, s1.Trim(), fn, X(0), Y(base + 2 * d))
            DrawText(g, s2, fn, X(0), Y(base + 2 * d) + TextHeight(g, fn))
        End Sub

        Private Sub DrawArrow(ByVal g As Graphics, ByVal p As Pen, ByVal x As Single, ByVal y1 As Single, ByVal y2 As Single)
            Dim a As Single = Math.Max(2.0F, Math.Abs(y2 - y1) / 6.0F)
            g.DrawLine(p, x, y1, x, y2)
            g.DrawLine(p, x - a / 2, y2 - a, x, y2)
            g.DrawLine(p, x + a / 2, y2 - a, x, y2)
        End Sub

    End Module

End Namespace
