' Replacement of the outside component library (XML part): writes the program's XML files and
' reads their attributes and compound values back. Written from the program's calls.
Imports System.IO
Imports System.Xml

Namespace COMPONENT.RC

    Public Module XmlMod

        Private Function Indent(ByVal n As Integer) As String
            Return New String(" "c, 2 * (n + 1))
        End Function

        Private Function Escape(ByVal s As String) As String
            If s Is Nothing Then Return ""
            Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;")
        End Function

        Public Sub PutDeclare(ByVal sw As StreamWriter)
            sw.WriteLine("<?xml version=""1.0"" encoding=""utf-8""?>")
        End Sub

        ''' <summary>props is a run of MakeStrProp results; n is the nesting level (-1 for the root).</summary>
        Public Sub PutTagOpen(ByVal sw As StreamWriter, ByVal tag As String, ByVal props As String, ByVal n As Integer)
            sw.WriteLine(Indent(n) & "<" & tag & props & ">")
        End Sub

        Public Sub PutTagClose(ByVal sw As StreamWriter, ByVal tag As String, ByVal n As Integer)
            sw.WriteLine(Indent(n) & "</" & tag & ">")
        End Sub

        ''' <summary>One element on one line; flag 1 writes value as it is, 0 escapes it.</summary>
        Public Sub PutElement(ByVal sw As StreamWriter, ByVal tag As String, ByVal props As String _
            , ByVal value As String, ByVal n As Integer, ByVal flag As Integer)
            If flag <> 1 Then value = Escape(value)
            sw.WriteLine(Indent(n) & "<" & tag & props & ">" & value & "</" & tag & ">")
        End Sub

        Public Function MakeStrProp(ByVal name As String, ByVal value As String) As String
            Return " " & name & "=""" & Escape(value) & """"
        End Function

        Public Function GetStrAttr(ByVal reader As XmlTextReader, ByVal name As String) As String
            Dim s As String = reader.GetAttribute(name)
            If s Is Nothing Then Return ""
            Return s
        End Function

        Public Function GetIntAttr(ByVal reader As XmlTextReader, ByVal name As String) As Integer
            Return StrToInt(GetStrAttr(reader, name))
        End Function

        Public Function GetFloatAttr(ByVal reader As XmlTextReader, ByVal name As String) As Double
            Return StrToFloat(GetStrAttr(reader, name))
        End Function

        Private Function BarIndex(ByVal s As String, ByVal names() As String, ByVal count As Integer) As Integer
            For i As Integer = 0 To Math.Min(count, names.Length) - 1
                If names(i) = s.Trim() Then Return i
            Next
            Return -1
        End Function

        ''' <summary>"4/2-D22": n1 = 4, n2 = 2 (0 without "/"), bar = the index of D22 in names.</summary>
        Public Sub SetBarData1(ByVal text As String, ByVal names() As String, ByVal count As Integer _
            , ByRef n1 As Integer, ByRef n2 As Integer, ByRef bar As Integer)
            Dim p() As String = text.Split("-"c)
            Dim c() As String = p(0).Split("/"c)
            n1 = StrToInt(c(0))
            n2 = 0
            If c.Length > 1 Then n2 = StrToInt(c(1))
            If p.Length > 1 Then bar = BarIndex(p(1), names, count)
        End Sub

        ''' <summary>"2-D10@200": n = 2, bar = the index of D10 in names, pitch = 200.</summary>
        Public Sub SetBarData2(ByVal text As String, ByVal names() As String, ByVal count As Integer _
            , ByRef n As Integer, ByRef bar As Integer, ByRef pitch As Integer)
            Dim p() As String = text.Split("-"c)
            n = StrToInt(p(0))
            If p.Length > 1 Then
                Dim q() As String = p(1).Split("@"c)
                bar = BarIndex(q(0), names, count)
                If q.Length > 1 Then pitch = StrToInt(q(1))
            End If
        End Sub

        ''' <summary>"Fc21" or "Lc21": light = 1 for lightweight concrete, fc = 21.</summary>
        Public Sub SetConcreteData(ByVal text As String, ByRef light As Integer, ByRef fc As Double)
            text = text.Trim()
            If text.StartsWith("Lc") Then light = 1 Else light = 0
            If text.Length > 2 Then fc = StrToFloat(text.Substring(2))
        End Sub

    End Module

End Namespace
