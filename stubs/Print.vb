' Replacement of the outside component library (print part): the page state and the members
' that write text, lines and boxes on a page. Written from the program's calls. It stands in the
' global namespace so that PrintLine is found before Microsoft.VisualBasic's FileSystem.PrintLine.
Imports System.Globalization

Public Module PrintMod

    ' Position of the current block on the page and the page's character grid (page units).
    Public cur_x As Single, cur_y As Single
    Public chrx As Single, chry As Single, line_h As Single
    Public pr_scale_x As Single = 1.0F, pr_scale_y As Single = 1.0F
    ''' <summary>Horizontal shift of texts and lines; pr_gap_def is its usual value.</summary>
    Public pr_gap As Single, pr_gap_def As Single
    Public pr_font_name As String = "IPAGothic"
    Public pr_font_size1 As Single = 10.0F, pr_font_size2 As Single = 8.0F
    Public pr_line_width As Single = 1.0F
    ''' <summary>0: load terms in 10 lines, 1: in 13 lines with larger diagrams' room.</summary>
    Public pr_cmq_form As Integer
    Public pr_caption As String = ""
    ''' <summary>Header width in characters and the space under the header.</summary>
    Public pr_xw As Integer = 80, pr_yw As Integer = 15
    Public _pdf As Integer

    Sub New()
        SetPrnMetrics()
    End Sub

    ''' <summary>The character grid from the first font size: 1/100 inch per unit, as PrintDocument draws.</summary>
    Public Sub SetPrnMetrics()
        chry = pr_font_size1 * 100.0F / 72.0F
        chrx = chry / 2.0F
        line_h = 1.4F * chry
        pr_gap_def = CSng(Math.Round(chrx / 2.0F))
    End Sub

    Private Function PX(ByVal x As Single) As Single
        Return cur_x + pr_gap + pr_scale_x * x
    End Function

    Private Function PY(ByVal y As Single) As Single
        Return cur_y + pr_scale_y * y
    End Function

    ' Page units per point on the surface g: printer and preview pages are in 1/100 inch.
    Private Function UnitsPerPoint(ByVal g As Graphics) As Single
        Dim r As Single
        Select Case g.PageUnit
            Case GraphicsUnit.Display : r = 100.0F / 72.0F
            Case GraphicsUnit.Point : r = 1.0F
            Case GraphicsUnit.Inch : r = 1.0F / 72.0F
            Case GraphicsUnit.Document : r = 300.0F / 72.0F
            Case GraphicsUnit.Millimeter : r = 25.4F / 72.0F
            Case Else : r = g.DpiY / 72.0F
        End Select
        Return r / g.PageScale
    End Function

    ''' <summary>
    ''' Draws s with its top left at x, y (page units), or with its right end at x. The text is
    ''' drawn as outlines: Mono's GDI+ printer surface places DrawString text at coordinates taken
    ''' as points while it draws lines and paths in page units, so outlines stand where the lines
    ''' do on a printed page, a preview and the screen alike. The outlines are made at 100 times
    ''' the size and scaled back by the world transform: libgdiplus also strokes a path that it
    ''' fills under an identity world transform, which makes glyphs heavy, and an outline made at a
    ''' few units' size is hinted to whole units.
    ''' </summary>
    Friend Sub DrawText(ByVal g As Graphics, ByVal s As String, ByVal fn As Font, ByVal x As Single, ByVal y As Single, Optional ByVal right As Boolean = False)
        Dim em As Single = 100.0F * fn.SizeInPoints * UnitsPerPoint(g)
        Dim state As Drawing2D.GraphicsState = g.Save()
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.ScaleTransform(0.01F, 0.01F)
        Using gp As New Drawing2D.GraphicsPath
            If right Then
                Dim sf As New StringFormat(StringFormat.GenericTypographic)
                sf.Alignment = StringAlignment.Far
                gp.AddString(s, fn.FontFamily, fn.Style, em, New RectangleF(100.0F * x - 1000000.0F, 100.0F * y, 1000000.0F, 2.0F * em), sf)
            Else
                gp.AddString(s, fn.FontFamily, fn.Style, em, New PointF(100.0F * x, 100.0F * y), StringFormat.GenericTypographic)
            End If
            g.FillPath(Brushes.Black, gp)
        End Using
        g.Restore(state)
    End Sub

    ''' <summary>The line height of fn on g, in page units.</summary>
    Friend Function TextHeight(ByVal g As Graphics, ByVal fn As Font) As Single
        Return fn.SizeInPoints * UnitsPerPoint(g) * fn.FontFamily.GetLineSpacing(fn.Style) / fn.FontFamily.GetEmHeight(fn.Style)
    End Function

    ''' <summary>Returns y, then adds 1 to it.</summary>
    Public Function Inc(ByRef y As Single) As Single
        Inc = y
        y += 1.0F
    End Function

    ''' <summary>Text at x, y page units from the block's origin.</summary>
    Public Sub Print_0(ByVal g As Graphics, ByVal fn As Font, ByVal x As Single, ByVal y As Single, ByVal s As String)
        DrawText(g, s, fn, cur_x + pr_gap + x, cur_y + y)
    End Sub

    ''' <summary>Text in row `row` (line heights) at column `col` (character widths), centred in the row.</summary>
    Public Sub Print_1(ByVal g As Graphics, ByVal fn As Font, ByVal row As Single, ByVal col As Single, ByVal s As String)
        If s Is Nothing Then Return
        Dim y As Single = cur_y + row * line_h + (line_h - TextHeight(g, fn)) / 2.0F
        DrawText(g, s, fn, cur_x + pr_gap + col * chrx, y)
    End Sub

    Public Sub Print_2(ByVal g As Graphics, ByVal fn As Font, ByVal row As Single _
        , ByVal c1 As Single, ByVal s1 As String, ByVal c2 As Single, ByVal s2 As String)
        Print_1(g, fn, row, c1, s1)
        Print_1(g, fn, row, c2, s2)
    End Sub

    Public Sub Print_3(ByVal g As Graphics, ByVal fn As Font, ByVal row As Single _
        , ByVal c1 As Single, ByVal s1 As String, ByVal c2 As Single, ByVal s2 As String _
        , ByVal c3 As Single, ByVal s3 As String)
        Print_2(g, fn, row, c1, s1, c2, s2)
        Print_1(g, fn, row, c3, s3)
    End Sub

    Public Sub Print_4(ByVal g As Graphics, ByVal fn As Font, ByVal row As Single _
        , ByVal c1 As Single, ByVal s1 As String, ByVal c2 As Single, ByVal s2 As String _
        , ByVal c3 As Single, ByVal s3 As String, ByVal c4 As Single, ByVal s4 As String)
        Print_2(g, fn, row, c1, s1, c2, s2)
        Print_2(g, fn, row, c3, s3, c4, s4)
    End Sub

    ''' <summary>Line in page units from the block's origin; style 0 solid, 1 dashed, 2 dotted; flag 1 thin, 0 bold.</summary>
    Public Sub PrintLine(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single _
        , ByVal x2 As Single, ByVal y2 As Single, ByVal style As Integer, ByVal flag As Integer)
        Dim p As New Pen(Color.Black, pr_line_width)
        If flag = 0 Then p.Width = 2.0F * pr_line_width
        If style = 1 Then p.DashStyle = Drawing2D.DashStyle.Dash
        If style = 2 Then p.DashStyle = Drawing2D.DashStyle.Dot
        g.DrawLine(p, PX(x1), PY(y1), PX(x2), PY(y2))
    End Sub

    Public Sub PrintBox(ByVal g As Graphics, ByVal x1 As Single, ByVal y1 As Single _
        , ByVal x2 As Single, ByVal y2 As Single, ByVal flag As Integer)
        PrintLine(g, x1, y1, x2, y1, 0, flag)
        PrintLine(g, x2, y1, x2, y2, 0, flag)
        PrintLine(g, x2, y2, x1, y2, 0, flag)
        PrintLine(g, x1, y2, x1, y1, 0, flag)
    End Sub

    ''' <summary>Page header: caption, title (and n when above 0), user and date; cur_y moves below it.</summary>
    Public Sub PrintTitle(ByVal g As Graphics, ByVal title As String, ByVal n As Integer)
        Dim fn As New Font(pr_font_name, pr_font_size1)
        Dim right As String = GetUserName() & "  " & Date.Today.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
        If n > 0 Then title &= " (" & n & ")"
        ' Like every block, the header starts at row 1: row 0 is the last row of the block before.
        Print_1(g, fn, 1, 0, pr_caption)
        Print_1(g, fn, 1, pr_xw / 2.0F - Len(title) / 2.0F, title)
        DrawText(g, right, fn, cur_x + pr_gap + pr_xw * chrx, cur_y + line_h + (line_h - TextHeight(g, fn)) / 2.0F, True)
        PrintLine(g, 0, 2 * line_h, pr_xw * chrx, 2 * line_h, 0, 1)
        cur_y += 2.0F * line_h + pr_yw
    End Sub

End Module
