' Replacement of the outside component library (general part): text and numbers, messages,
' program settings and files, and the RC standard's material rules. Written from the program's
' calls; the original library cannot be had.
Imports System.IO
Imports System.Globalization

Namespace COMPONENT.RCS8.Common

    Partial Public Module RCS8

        ''' <summary>The program's command line; element 0 is the program itself.</summary>
        Public CommandLine() As String = Environment.GetCommandLineArgs()

        Private m_Settings As String = ""
        Private m_User As String = ""

        '------------------------------------------------------------ 文字と数値
        Public Function StrToFloat(ByVal s As String) As Double
            Dim v As Double
            If s Is Nothing OrElse Not Double.TryParse(s.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, v) Then Return 0.0
            Return v
        End Function

        Public Function StrToInt(ByVal s As String) As Integer
            Return CInt(Math.Round(StrToFloat(s)))
        End Function

        ''' <summary>n decimals; 0 gives as many as the value needs (a Single's value, as many as the Single needs).</summary>
        Public Function FloatToStr(ByVal v As Double, ByVal n As Integer) As String
            If n = 0 And CDbl(CSng(v)) = v Then v = Double.Parse(CSng(v).ToString("R", CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
            If n = 0 Then Return v.ToString("0.##########", CultureInfo.InvariantCulture)
            Return v.ToString("F" & n, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A right-aligned field of n1 integer digits and n2 decimals.</summary>
        Private Function FormField(ByVal v As Double, ByVal n1 As Integer, ByVal n2 As Integer) As String
            Dim w As Integer = n1
            If n2 > 0 Then w += n2 + 1
            Return v.ToString("F" & n2, CultureInfo.InvariantCulture).PadLeft(w)
        End Function

        Public Function Form_22(ByVal v As Double) As String
            Return FormField(v, 2, 2)
        End Function

        Public Function Form_32(ByVal v As Double) As String
            Return FormField(v, 3, 2)
        End Function

        Public Function Form_41(ByVal v As Double) As String
            Return FormField(v, 4, 1)
        End Function

        Public Function Form_50(ByVal v As Double, ByVal n As Integer) As String
            Return FormField(v, 5, n)
        End Function

        Public Function Form_60(ByVal v As Double, ByVal n As Integer) As String
            Return FormField(v, 6, n)
        End Function

        ''' <summary>Right-aligns s in n characters.</summary>
        Public Function AddSpace(ByVal s As String, ByVal n As Integer) As String
            Return s.PadLeft(n)
        End Function

        Public Function IntToBool(ByVal n As Integer) As Boolean
            Return n <> 0
        End Function

        Public Function BoolToInt(ByVal b As Boolean) As Integer
            If b Then Return 1
            Return 0
        End Function

        ''' <summary>
        ''' Copies src into dst; 1 when the value changed, 0 when not. A value held as a Single (the
        ''' old format) has not changed while src is the same Single.
        ''' </summary>
        Public Function CompareFloat(ByRef dst As Double, ByVal src As Double) As Integer
            If dst = src OrElse (CDbl(CSng(dst)) = dst AndAlso CSng(src) = CSng(dst)) Then Return 0
            dst = src
            Return 1
        End Function

        Public Function CompareInt(ByRef dst As Integer, ByVal src As Integer) As Integer
            If dst = src Then Return 0
            dst = src
            Return 1
        End Function

        Public Function DefaultAxisName(ByVal i As Integer) As String
            Return "#" & (i + 1)
        End Function

        '------------------------------------------------------------ メッセージ
        Public Sub ShowError(ByVal n As Integer)
            Dim s As String
            Select Case n
                Case 1 : s = "データを読み込めませんでした。"
                Case 2 : s = "このファイルはデータファイルではないか、形式が違います。"
                Case 8 : s = "データを書き込めませんでした。"
                Case Else : s = "エラーが発生しました。(" & n & ")"
            End Select
            MsgBox(s, MsgBoxStyle.Critical, "エラー")
        End Sub

        Public Sub ShowWarning(ByVal n As Integer)
            Dim s As String
            Select Case n
                Case 1 : s = "編集するデータを選択してください。"
                Case 3 : s = "これ以上スパンを追加できません。"
                Case Else : s = "入力を確認してください。(" & n & ")"
            End Select
            MsgBox(s, MsgBoxStyle.Exclamation, "警告")
        End Sub

        Public Function ShowConfirm(ByVal n As Integer) As MsgBoxResult
            Dim s As String
            Select Case n
                Case 3 : s = "選択したデータを削除します。よろしいですか？"
                Case 6 : s = "すべての梁データを削除します。よろしいですか？"
                Case Else : s = "よろしいですか？(" & n & ")"
            End Select
            Return MsgBox(s, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "確認")
        End Function

        '------------------------------------------------------------ プログラムとファイル
        ''' <summary>
        ''' Sets up the settings file of the job and the user's name that page headers carry;
        ''' False when the settings folder cannot be made.
        ''' </summary>
        Public Function SetUserInfo(ByVal id1 As Integer, ByVal id2 As Integer) As Boolean
            Try
                Dim dir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "COMPONENT")
                Directory.CreateDirectory(dir)
                m_Settings = Path.Combine(dir, "job" & id1 & "_" & id2 & ".ini")
                m_User = GetSetting("User", Environment.UserName)
                LoadPrnStyle()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Friend Function GetUserName() As String
            Return m_User
        End Function

        Public Function GetCmdLine() As String
            If CommandLine Is Nothing OrElse CommandLine.Length < 2 Then Return ""
            Return CommandLine(1)
        End Function

        Private Function Extension(ByVal id1 As Integer, ByVal id2 As Integer) As String
            Return ".r" & id1 & id2.ToString("00")
        End Function

        Public Function GetFilter(ByVal name As String, ByVal id1 As Integer, ByVal id2 As Integer) As String
            Dim ext As String = Extension(id1, id2)
            Return name & " (*" & ext & ")|*" & ext & "|XML (*.xml)|*.xml|すべてのファイル (*.*)|*.*"
        End Function

        Public Function IsXml(ByVal aPath As String) As Boolean
            Return String.Compare(Path.GetExtension(aPath), ".xml", True) = 0
        End Function

        ''' <summary>The Short that heads the current binary format of the job.</summary>
        Public Function GetDataID(ByVal id1 As Integer, ByVal id2 As Integer) As Short
            Return CShort(2000 + 100 * (id1 - 1) + id2)
        End Function

        Public Function GetTempFile(ByVal id1 As Integer, ByVal id2 As Integer) As String
            Return Path.GetTempFileName()
        End Function

        Public Sub PutRecentFile(ByVal aPath As String)
            PutSetting("RecentFile", aPath)
        End Sub

        Public Function GetBackColor() As Color
            Return Color.FromArgb(CInt(GetSetting("BackColor", Color.Ivory.ToArgb().ToString())))
        End Function

        Public Function GetPrnNewPage() As Integer
            Return StrToInt(GetSetting("PrnNewPage", "0"))
        End Function

        ''' <summary>Keeps the scale of the load pictures.</summary>
        Public Sub PutCmqView()
            PutSetting("CmqView", pic_scale.ToString(CultureInfo.InvariantCulture))
        End Sub

        ' VB file numbers belong to the assembly that opened the file, so the caller's own channel
        ' is taken from the VB runtime: the bytes move its file position as FileGet/FilePut do.
        Private Function CallerFile(ByVal caller As Reflection.Assembly, ByVal fileNo As Integer) As Object
            Return GetType(FileSystem).GetMethod("GetChannelObj", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static _
                , Nothing, New Type() {GetType(Reflection.Assembly), GetType(Integer)}, Nothing).Invoke(Nothing, New Object() {caller, fileNo})
        End Function

        Private Function FileMethod(ByVal f As Object, ByVal name As String) As Reflection.MethodInfo
            Return f.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        End Function

        ''' <summary>Reads a fixed-length Shift_JIS field of the caller's file fileNo; flag 1 also trims leading blanks.</summary>
        <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Public Function ReadOldString(ByVal fileNo As Integer, ByVal bytes As Integer, ByVal flag As Integer) As String
            Dim f As Object = CallerFile(Reflection.Assembly.GetCallingAssembly(), fileNo)
            Dim getByte As Reflection.MethodInfo = FileMethod(f, "GetByte")
            Dim buf(bytes - 1) As Byte, n As Integer = bytes
            For i As Integer = 0 To bytes - 1
                buf(i) = CByte(getByte.Invoke(f, New Object() {-1L}))
                If buf(i) = 0 And n = bytes Then n = i
            Next
            Dim s As String = Text.Encoding.GetEncoding(932).GetString(buf, 0, n).TrimEnd(" "c)
            If flag = 1 Then s = s.TrimStart(" "c)
            Return s
        End Function

        ''' <summary>Writes s to the caller's file fileNo as a Shift_JIS field of exactly bytes bytes, padded with blanks (flag -1) or NULs.</summary>
        <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Public Sub WriteOldString(ByVal fileNo As Integer, ByVal bytes As Integer, ByVal s As String, ByVal flag As Integer)
            Dim f As Object = CallerFile(Reflection.Assembly.GetCallingAssembly(), fileNo)
            Dim putByte As Reflection.MethodInfo = FileMethod(f, "PutByte")
            Dim enc As Text.Encoding = Text.Encoding.GetEncoding(932)
            If s Is Nothing Then s = ""
            Dim buf() As Byte = enc.GetBytes(s)
            Do While buf.Length > bytes
                s = s.Substring(0, s.Length - 1)
                buf = enc.GetBytes(s)
            Loop
            Dim pad As Byte = 0
            If flag = -1 Then pad = 32
            For i As Integer = 0 To bytes - 1
                putByte.Invoke(f, New Object() {-1L, If(i < buf.Length, buf(i), pad), False})
            Next
        End Sub

        '------------------------------------------------------------ 設定ファイル
        Friend Function GetSetting(ByVal key As String, ByVal def As String) As String
            If m_Settings = "" OrElse Not File.Exists(m_Settings) Then Return def
            For Each ln As String In File.ReadAllLines(m_Settings)
                If ln.StartsWith(key & "=") Then Return ln.Substring(key.Length + 1)
            Next
            Return def
        End Function

        Friend Sub PutSetting(ByVal key As String, ByVal value As String)
            If m_Settings = "" Then Return
            Dim lines As New List(Of String)
            If File.Exists(m_Settings) Then lines.AddRange(File.ReadAllLines(m_Settings))
            lines.RemoveAll(Function(ln) ln.StartsWith(key & "="))
            lines.Add(key & "=" & value)
            File.WriteAllLines(m_Settings, lines.ToArray())
        End Sub

        '------------------------------------------------------------ RC規準
        ''' <summary>Young's modulus ratio n of the RC standard.</summary>
        Public Function GetN(ByVal fc As Double) As Double
            If fc <= 27.0 Then Return 15.0
            If fc <= 36.0 Then Return 13.0
            If fc <= 48.0 Then Return 11.0
            Return 9.0
        End Function

        ''' <summary>Long-term allowable shear stress (N/mm2): min(Fc/30, 0.49 + Fc/100), 0.9 times for lightweight concrete.</summary>
        Public Function ConcreteFs(ByVal fc As Double, ByVal light As Integer) As Double
            Dim fs As Double = Math.Min(fc / 30.0, 0.49 + fc / 100.0)
            If light <> 0 Then fs *= 0.9
            Return fs
        End Function

    End Module

End Namespace
