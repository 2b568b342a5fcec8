Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	'*-------------------------------------------------------------------------------
	'*  Function : FileToData
	'*  Content  : Read Data form Old-formatted/Xml File, 
	'*             after some given processes,
	'*             transfer to object Data (an array of OneData)
	'*  Argm     : ByVal    String   aPath    File Name
	'*  Returns  : Integer   1 : Success
	'*                       .ne.1 : Fail
	'*-------------------------------------------------------------------------------
	Private Function FileToData(ByVal aPath As String) As Integer

		Dim rcstring, gpstring As Short
		Dim i As Integer
		Dim Tmp As OneData
		Dim nVer As Integer		' ver.1 or else
		Dim nFile As Integer
		Dim rcsVer, gpVer, nVer2, tVer2 As Short
		Dim TmpData As ValueType
		Dim j As Integer

		'バージョン　チェック
		rcsVer = 1610		'Rcs5(win)
		gpVer = 1717		'Gp3w, Rcs6(dos), free, 建防4(3cho,10cho,12cho)
		nVer2 = 1817	'これ以降はバージョン2 (Versionup8 Version2)
		tVer2 = 1917	'.tmp2

		If IsXml(aPath) Then
			j = XmlToData(aPath)
			If j > 0 Then DataChanged = 0
			Return j
		End If

		Try
			Tmp = Nothing
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)
			FileGet(1, rcstring)
			FileGet(1, gpstring)

			' Container layout: two more header Shorts are skipped, then each record holds its
			' span count followed by one OneData sized for it.
			If gpstring = GetDataID(JOB_ID1, JOB_ID2) Then
				FileGet(1, gpstring)
				FileGet(1, gpstring)
				'*
				Counter = rcstring
				For i = 0 To rcstring - 1
					FileGet(1, nFile)
					' The arrays are sized for nFile spans before FileGet fills the record. Boxing
					' into ValueType lets FileGet read the structure, and the result is unboxed
					' back.
					InitBufData(nFile, Tmp)
					TmpData = Tmp
					FileGet(1, TmpData)
					Tmp = TmpData
					InitData(i)
					CopyOneData(nFile, Tmp, Data(i))
				Next
				FileClose(1)
				DataChanged = 0	'There should not be other code here!!!
				InitData(rcstring)
				Return 1
				'********
			ElseIf gpstring = rcsVer Or gpstring = gpVer Or gpstring = nVer2 Or gpstring = tVer2 Then
				FileClose(1)
				nVer = 0	'旧バージョン
				' Only the 1817 and 1917 layouts carry the per-span name block that OldFileToData
				' reads when nVer = 1.
				If gpstring = nVer2 Or gpstring = tVer2 Then nVer = 1

				If OldFileToData(aPath, nVer) > 0 Then
					DataChanged = 0
					Return 1
				Else
					Return 0
				End If

			ElseIf gpstring = GetDataID(JOB_ID1, JOB_ID2) + 100 Then	'v8w17
				FileClose(1)
				If NewFileToData(aPath) > 0 Then
					DataChanged = 0
					Return 1
				Else
					Return 0
				End If
			Else
				FileClose(1)
				ShowError(2)
				Return 0
			End If
		Catch
			FileClose(1)
			ShowError(1)
			Return 0
		End Try

	End Function

	'*-------------------------------------------------------------------------------
	'*  Function : OldFileToData
	'*  Content  : Read Data from old-formatted File, 
	'*             put (add) Data to the last of data buffer (Class_version.dat)
	'*  Argm     : ByVal    String   aPath    File Name
	'*             ByVal    Integer  ver      Version 1 : RT~ Version 5
	'*				  						    Version 2 : Version 8
	'*  Returns  : Integer   1 : Success
	'*                       .ne.1 : Fail
	'*-------------------------------------------------------------------------------
	Private Function OldFileToData(ByVal aPath As String, ByVal nVer As Integer) As Integer

		Dim i As Integer
		Dim j As Integer
		Dim cNull As Byte
		Dim dNull As Single

		Dim nSpan As Short
		Dim nRecord As Integer
		Dim xPos As Integer
		Dim rcstring As Short

		Dim k1 As Integer
		Dim k2 As Integer
		Dim k3 As Integer
		Dim l1 As Integer

		Try
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Read)

			FileGet(1, nSpan)
			FileGet(1, rcstring)
			FileGet(1, cNull)

			For j = 0 To nSpan - 1
				Call SetDefault()
				FileGet(1, nRecord)
				' Seek is the position just after the length prefix. xPos + nRecord is therefore
				' the first byte of the next record.
				xPos = Seek(1)
				For i = 0 To 11
					FileGet(1, rcstring)
					If i = 1 Then
						' Unpacks 1000*d16 + 100*d15 + 10*d13 + d1. For example 1213 gives
						' dat_i0(1)=3, dat_i0(13)=1, dat_i0(15)=2 and dat_i0(16)=1.
						dat_i0(i) = rcstring Mod 10
						dat_i0(13) = (rcstring Mod 100) \ 10
						dat_i0(15) = (rcstring \ 100) Mod 10
						dat_i0(16) = rcstring \ 1000
					ElseIf i = 2 Then
						dat_i0(i) = rcstring Mod 10
						dat_i0(14) = rcstring \ 10
					ElseIf i = 4 Then
						dat_i0(i) = rcstring Mod 10
						dat_i0(12) = rcstring \ 10
					ElseIf i = 5 Then
						dat_i0(i) = rcstring Mod 10
						dat_i0(17) = rcstring \ 10
					Else
						dat_i0(i) = rcstring
					End If
				Next
				For i = 0 To 5
					FileGet(1, dNull)
					dat_f0(i) = dNull
				Next
				title = ReadOldString(1, 51, 1)
				For i = 0 To 10
					axis(i) = ReadOldString(1, 5, 0)
					' Axis slots 0..dat_i0(0) are in use, one more than the span count. Blank ones
					' are named "#1", "#2", and so on.
					If i <= dat_i0(0) And axis(i) = "" Then	'	010126 add Then for safety
						axis(i) = "#" & (i + 1)
					End If
				Next

				For i = 0 To dat_i0(0) - 1
					dat_c1(i) = ReadOldString(1, 5, 0)
					For k3 = 0 To 26
						FileGet(1, rcstring)
						dat_i1(i, k3) = rcstring
					Next
					For k3 = 0 To 2
						' The file values of slots 1..3 and 25..26 are kept in 32..36.
						' DataToOldFile writes them back from 32..36.
						dat_i1(i, 32 + k3) = dat_i1(i, 1 + k3)
					Next
					For k3 = 0 To 1
						dat_i1(i, 35 + k3) = dat_i1(i, 25 + k3)
					Next
					For k3 = 0 To 34
						FileGet(1, dNull)
						dat_f1(i, k3) = dNull
					Next

					For k3 = 0 To 4
						FileGet(1, rcstring)
						dat_i2(i, k3) = rcstring
					Next
					For k1 = 0 To 4
						For k2 = 0 To 4
							FileGet(1, dNull)
							dat_f2(i, k1, k2) = dNull
						Next
					Next

				Next

				'*     Initial the I/O section for older "v.19xx" version
				If dat_i0(17) > 0 Then
					For i = 0 To dat_i0(0) - 1
						For k1 = 0 To 3
							FileGet(1, dNull)
						Next
					Next
				Else
					dat_i0(17) = 1
				End If

				FileGet(1, rcstring)		'JOBLOADS
				dat_i0(18) = rcstring
				FileGet(1, rcstring)
				' The Short before this one is read and discarded. DataToOldFile writes ir0(19)
				' there.
				FileGet(1, dNull)		'DRY,WND,SNO,EQ,ETC (=fctQ)
				dat_f0(6) = dNull
				' Always 10 values, one per span slot, whatever the span count. DataToOldFile
				' writes my(0..9) to match.
				For k1 = 0 To 9
					FileGet(1, dNull)
					dat_f1(k1, 35) = dNull
				Next

				'Version 1 以降の部分
				If nVer = 1 Then
					' Only the 1817/1917 layouts carry five 21-byte names per span.
					For i = 0 To dat_i0(0) - 1
						For k3 = 0 To 4
							dat_name(i, k3) = ReadOldString(1, 21, 0)
						Next
					Next
				End If
				'GetAllPs && SAVE to I1 (27~32)
				For i = 0 To dat_i0(0) - 1
					For k3 = 0 To 4
						' Maps each nonzero code to its 1-based position in cmq_list(1..20),
						' stored in slots 27..31. A code that is zero or not found leaves the slot
						' unchanged.
						If dat_i1(i, 32 + k3) > 0 Then
							l1 = 1
							Do While l1 <= 20
								If cmq_list(l1) = dat_i1(i, 32 + k3) Then dat_i1(i, 27 + k3) = l1 : Exit Do
								l1 = l1 + 1
							Loop
						End If
					Next
				Next

				' Each record is recalculated before it is stored, so stored results do not come
				' from the file.
				Call InitData(j)
				Call DoCalc()
				Call PutOneData(j, 1)
				' Jumps to the start of the next record using its length prefix, so record bytes
				' this loop does not read are skipped and do not shift later records.
				Seek(1, xPos + nRecord)
			Next j

			Call InitData(nSpan)
			Counter = nSpan
			FileClose(1)
			Return 1

		Catch
			FileClose(1)
			ShowError(1)
			Return 0

		End Try

	End Function
	'New
	'*-------------------------------------------------------------------------------
	'*  Function : NewFileToData
	'*  Content  : Read Data form New-Version File, 
	'*             put (add) Data to the last of data buffer (Class_version.dat)
	'*  Argm     : ByVal    String   aPath    File Name
	'*  Returns  : Integer   1 : Success
	'*                       .ne.1 : Fail
	'*-------------------------------------------------------------------------------
	Private Function NewFileToData(ByVal aPath As String) As Integer

		Dim fs As FileStream
		Dim br As BinaryReader

		Dim dat_fr1(11) As Double
		Dim dat_fr2(14) As Double

		Dim dat_fr0(35) As Double
		Dim dat_ir0(17) As Integer
		Dim dat_ir1(2) As Integer

		Dim dat_ir2(22) As Integer

		Dim i, j, k As Integer
		Dim rcstring, gpstring As Short

		Dim i_rcs8 As Integer
		Dim m As Integer
        Dim bytBuffer() As Byte

		fs = New FileStream(aPath, FileMode.Open, FileAccess.Read)
		br = New BinaryReader(fs)
		Try
			' SetDefault runs once for the whole file, so fields this loop does not assign carry
			' over from the previous record.
			Call SetDefault()

			rcstring = br.ReadInt16
			gpstring = br.ReadInt16

			gpstring = br.ReadInt16
			gpstring = br.ReadInt16
			For j = 0 To rcstring - 1
				For i = 0 To 11
					dat_fr1(i) = br.ReadDouble
				Next
				For i = 0 To 14
					dat_fr2(i) = br.ReadDouble
				Next
				For i = 0 To 35
					dat_fr0(i) = br.ReadDouble
				Next

				For i = 0 To 17
					dat_ir0(i) = br.ReadInt32
				Next
				For i = 0 To 2
					dat_ir1(i) = br.ReadInt32
				Next
				For i = 0 To 22
					dat_ir2(i) = br.ReadInt32
				Next

				err_num = br.ReadInt32

				i_rcs8 = br.ReadInt32
				' Clamps the title length to the bytes remaining, so a short file does not make
				' ReadBytes run past the end. The title is decoded with code page 932.
				If i_rcs8 > fs.Length - fs.Position Then i_rcs8 = CInt(fs.Length - fs.Position)
                bytBuffer = br.ReadBytes(i_rcs8)
                title = System.Text.Encoding.GetEncoding(932).GetString(bytBuffer)

				If dat_ir0(13) = 0 Then
					dat_f0(0) = dat_fr1(4)		'unit
					dat_f0(1) = dat_fr1(5)
				End If
				dat_f0(4) = dat_fr1(6)		'beam height
				dat_f0(5) = dat_fr1(7)

				dat_f1(0, 0) = dat_fr1(0)
				dat_f1(0, 1) = dat_fr1(2)
				dat_f1(0, 2) = dat_fr1(3)
				dat_f1(0, 3) = dat_fr1(1)

				' Each record in this layout is one span. Only row 0 of the per-span arrays is
				' filled.
				dat_i0(0) = 1
				If dat_ir0(13) = 0 Then
					dat_i0(1) = 0	'm kg cm	Unit Ok
				Else
					dat_i0(1) = 1	'kn tfm cm	Unit Ok
				End If
				dat_i0(6) = dat_ir2(18)
				dat_i0(7) = dat_ir2(16)
				dat_i0(8) = dat_ir2(19)
				dat_i0(9) = dat_ir2(17)
				dat_i0(13) = dat_ir0(5)
				dat_i0(14) = dat_ir0(14)

				dat_i1(0, 4) = dat_ir2(16)
				dat_i1(0, 17) = dat_ir2(17)
				For k = 0 To 11
					dat_i1(0, 5 + k) = dat_ir2(k)
				Next
				dat_i1(0, 18) = dat_ir2(12)
				dat_i1(0, 19) = dat_ir2(13)
				dat_i1(0, 20) = dat_ir2(12)
				dat_i1(0, 21) = dat_ir2(13)
				dat_i1(0, 22) = dat_ir2(14)
				dat_i1(0, 23) = dat_ir2(15)

				For k = 0 To 2
					dat_i1(0, 27 + k) = dat_ir0(k)
					dat_i2(0, k) = dat_ir1(k)
					For m = 0 To 4
						' Three groups of five values. dat_fr2 index 5*k + m, e.g. k=1, m=2 gives
						' 7.
						dat_f2(0, k, m) = dat_fr2(5 * k + m)
					Next
				Next

				Call InitData(j)
				Call DoCalc()
				Call PutOneData(j, 1)
			Next

			Call InitData(rcstring)
			Counter = rcstring

			br.Close()
			fs.Close()
			Return 1

		Catch ex As Exception
			br.Close()
			fs.Close()
			ShowError(1)
			Return 0

		End Try

	End Function
	'Old
	'*-------------------------------------------------------------------------------
	'*  Function : DataToOldFile
	'*  Content  : Change object Data (array of OneData) to a single Old-formatted File
	'*	Argm     : String   - aPath    - File Name
	'*  Returns  : Integer  - 1        - Success, otherwise fail
	'*-------------------------------------------------------------------------------
	Private Function DataToOldFile(ByVal aPath As String) As Integer

		Dim fr0(5) As Single
		Dim fr1(9, 34) As Single
		Dim fr2(9, 4, 4) As Single
		Dim ir2(9, 4) As Short

		Dim gp3w As Short
		Dim nowFileLen As Integer
		Dim nul As Byte
		Dim i, j, k, span As Integer
		Dim kk As Integer
		Dim eu(1) As Single
		Dim myd(9, 3) As Single
		Dim my(9) As Single
		Dim rStr As String

		' Written as the version, so OldFileToData reads this file with nVer = 1 and expects the
		' name block written at the end.
		Const gpstring As Short = 1917		'.tmp2

		gp3w = Counter
		nul = 10
		Dim ir0(19) As Short
		Dim ir1(9, 26) As Short
		rStr = GetTempFile(JOB_ID1, JOB_ID2)
		For i = 0 To 19
			ir0(i) = 0
		Next
		For i = 0 To 9
			For k = 0 To 26
				ir1(i, k) = 0
			Next
			For k = 0 To 4
				ir2(i, k) = 0
			Next
		Next
		For i = 0 To 5
			fr0(i) = 0
		Next
		For i = 0 To 9
			For k = 0 To 34
				fr1(i, k) = 0
			Next
			For k = 0 To 4
				For j = 0 To 4
					fr2(i, k, j) = 0
				Next
			Next
			For k = 0 To 3
				myd(i, k) = 0
			Next
			my(i) = 0
		Next
		For i = 0 To 1
			eu(i) = 0
		Next

		'Write one by one(one span > one rec)/span.  343 + 
		Try
			FileOpen(1, aPath, OpenMode.Binary, OpenAccess.Write)

			' Header mirrors the read side: record count, version, then one byte.
			FilePut(1, gp3w)
			FilePut(1, gpstring)
			FilePut(1, nul)
			For span = 0 To Counter - 1
				For i = 0 To 18
					' Only 0..18 are copied. ir0(19) stays 0 and is written where the reader
					' discards a value.
					ir0(i) = Data(span).dat_i0(i)
				Next
				For i = 0 To 9
					For k = 0 To 26
						ir1(i, k) = Data(span).dat_i1(i, k)
					Next
					For k = 0 To 2
						' Slots 32..34 and 35..36 replace the file slots 1..3 and 25..26. This
						' reverses the copy made in OldFileToData.
						ir1(i, 1 + k) = Data(span).dat_i1(i, 32 + k)
					Next
					For k = 0 To 1
						ir1(i, 25 + k) = Data(span).dat_i1(i, 35 + k)
					Next
					For k = 0 To 4
						ir2(i, k) = Data(span).dat_i2(i, k)
					Next
				Next
				For i = 0 To 5
					' Values are stored as Single, so Double precision is lost on save.
					fr0(i) = CSng(Data(span).dat_f0(i))
				Next
				eu(1) = CSng(Data(span).dat_f0(6))
				For i = 0 To 9
					For k = 0 To 34
						fr1(i, k) = CSng(Data(span).dat_f1(i, k))
					Next
					kk = 0
					For k = 0 To 4
						For j = 0 To 4
							' Flattens dat_f2 row-major as kk = 5*k + j. For example k=2, j=3
							' gives kk=13.
							fr2(i, k, j) = CSng(Data(span).dat_f2(i, kk))
							kk = kk + 1
						Next
					Next
					my(i) = CSng(Data(span).dat_f1(i, 35))
				Next

				Dim rcs As Short

				'Writes one span
				FileOpen(2, rStr, OpenMode.Binary, OpenAccess.Write)
				For i = 0 To 11
					If i = 1 Then
						' Packs four digits into one Short, e.g. ir0(16)=1, ir0(15)=2, ir0(13)=1,
						' ir0(1)=3 gives 1213. OldFileToData splits them back, so each part must
						' stay within 0..9.
						rcs = 1000 * ir0(16) + 100 * ir0(15) + 10 * ir0(13) + ir0(1)
					ElseIf i = 2 Then
						rcs = 10 * ir0(14) + ir0(2)
					ElseIf i = 4 Then
						rcs = 10 * ir0(12) + ir0(4)
					ElseIf i = 5 Then
						rcs = 10 * ir0(17) + ir0(5)
					Else
						rcs = ir0(i)
					End If
					FilePut(2, rcs)
				Next
				For i = 0 To 5
					FilePut(2, fr0(i))
				Next
				WriteOldString(2, 51, Data(span).title, -1)
				For i = 0 To 10
					WriteOldString(2, 5, Data(span).axis(i), -1)
				Next
				For i = 0 To ir0(0) - 1
					WriteOldString(2, 5, Data(span).dat_c1(i), -1)
					For k = 0 To 26
						FilePut(2, ir1(i, k))
					Next
					For k = 0 To 34
						FilePut(2, fr1(i, k))
					Next
					For k = 0 To 4
						FilePut(2, ir2(i, k))
					Next
					For k = 0 To 4
						For j = 0 To 4
							FilePut(2, fr2(i, k, j))
						Next
					Next
				Next
				' OldFileToData reads this block only when the deflection flag ir0(17) is nonzero.
				If ir0(17) > 0 Then
					For i = 0 To ir0(0) - 1
						For k = 0 To 3
							FilePut(2, myd(i, k))
						Next
					Next
				End If
				FilePut(2, ir0(18))
				FilePut(2, ir0(19))
				FilePut(2, eu(1))
				For i = 0 To 9
					FilePut(2, my(i))
				Next
				For i = 0 To ir0(0) - 1
					For k = 0 To 4
						WriteOldString(2, 21, Data(span).dat_name(i, k), -1)
					Next
				Next
				FileClose(2)

				FileOpen(2, rStr, OpenMode.Binary, OpenAccess.Read)
				nowFileLen = FileLen(rStr)
				' The Integer length prefix that OldFileToData reads into nRecord.
				FilePut(1, nowFileLen)
				For k = 1 To nowFileLen
					FileGet(2, nul)
					FilePut(1, nul)
				Next
				FileClose(2)
			Next span

			FileClose(1)
			Return 1
		Catch
			FileClose(1, 2)
			ShowError(8)
			Return 0
		End Try
	End Function

	'*-------------------------------------------------------------------------------
	'*  Function : DataToXml
	'*  Content  : Change object Data (array of OneData) to an Xml File
	'*  Argm     : String   aPath    File Name
	'*  Returns  : Integer   1 : Success
	'*                       .ne.1 : Fail
	'*-------------------------------------------------------------------------------
	Private Function DataToXml(ByVal aPath As String) As Integer

		Dim FS As FileStream
		Dim i As Integer
		Dim SW As StreamWriter


		Try
			' File.OpenWrite does not truncate an existing file, so the file is deleted first to
			' avoid leftover bytes after a shorter document.
			If File.Exists(aPath) Then File.Delete(aPath)

			FS = File.OpenWrite(aPath)
			SW = New StreamWriter(FS, System.Text.Encoding.UTF8)

			Call XmlMod.PutDeclare(SW)
			Call XmlMod.PutTagOpen(SW, XML_ROOT, "", -1)

			For i = 0 To Counter - 1
				' Loads record i into the module fields that WriteXml1..4 read.
				Call GetOneData(i)
				Call XmlMod.PutTagOpen(SW, "Record", "", 0)
				Call XmlMod.PutElement(SW, "Name", "", title, 1, 0)
				WriteXml1(SW)
				WriteXml2(SW)
				WriteXml3(SW)
				' The fourth section is optional. XmlOneData accepts a record without it.
				If dat_i0(2) = 0 Then WriteXml4(SW)
				Call XmlMod.PutTagClose(SW, "Record", 0)
			Next

			Call XmlMod.PutTagClose(SW, XML_ROOT, -1)
			SW.Flush()
			SW.Close()
			FS.Close()

			Return 1

		Catch ex As Exception
			If Not FS Is Nothing Then FS.Close()
			ShowError(8)
			Return 0
		End Try

	End Function

	'*-------------------------------------------------------------------------------
	'*  Function : XmlToData
	'*  Content  : Read Data form XML File, 
	'*             put (add) Data to the last of data buffer (Class_version.dat)
	'*  Argm     : ByVal    String   aPath    File Name
	'*  Returns  : Integer   1 : Success
	'*                       .ne.1 : Fail
	'*-------------------------------------------------------------------------------
	Private Function XmlToData(ByVal aPath As String) As Integer

		Dim Reader As System.Xml.XmlTextReader
		Dim nRet As Integer

		nRet = 0

		Try
			Reader = New Xml.XmlTextReader(aPath)
			' External resources referenced by the document are not fetched.
			Reader.XmlResolver = Nothing
			Do While Reader.Read()
				If (Reader.NodeType = Xml.XmlNodeType.Element) Then
					If Reader.Name = "Record" Then
						Call SetDefault()
						' Records that fail are skipped without taking an index, so Data stays
						' contiguous. The return value is the number loaded, and an empty document
						' gives 0.
						If XmlOneData(Reader) > 0 Then
							Call InitData(nRet)
							Call PutOneData(nRet, 1)
							nRet += 1
						End If
					End If
				End If
			Loop
			' A file that gives no case leaves the cases, and the one on the screen, as they were.
			If nRet > 0 Then
				Counter = nRet
				Call InitData(nRet)
			Else
				Call GetOneData(CurData - 1)
			End If
			Reader.Close()
		Catch ex As Exception
			If Not Reader Is Nothing Then Reader.Close()
			nRet = 0
			ShowError(1)
		End Try

		Return nRet

	End Function

	'*-------------------------------------------------------------------------------
	'*  Function : XmlOneData
	'*  Content  : Read XmlFile's OneData from Xml File, 
	'*             put (add) OneData to the last of object Data (Class_version.dat)
	'*  Argm     : ByVal    XmlTextReader    Xmlfile's reader
	'*  Returns  : Integer   1 : Success
	'*                       .ne.1 : Fail
	'*-------------------------------------------------------------------------------
	Private Function XmlOneData(ByVal reader As System.Xml.XmlTextReader) As Integer

		Dim FieldName As String = ""
		Dim nRet, nRet2, nRet3, nRet4 As Integer

		nRet = 0
		nRet2 = 0
		nRet3 = 0
		nRet4 = 0

		Try
			Do While reader.Read()
				If (reader.NodeType = Xml.XmlNodeType.Element) Then
					FieldName = reader.Name
					Select Case FieldName
						Case TAG_CONTENTS1
							nRet = modMain.ReadXml1(reader)
						Case TAG_CONTENTS2
							nRet2 = modMain.ReadXml2(reader)
						Case TAG_CONTENTS3
							nRet3 = modMain.ReadXml3(reader)
						Case TAG_CONTENTS4
							nRet4 = modMain.ReadXml4(reader)
						Case Else
					End Select

				ElseIf (reader.NodeType = Xml.XmlNodeType.Text) Then
					If FieldName = "Name" Then
						modMain.title = reader.Value
					End If

				ElseIf (reader.NodeType = Xml.XmlNodeType.EndElement) Then
					If (reader.Name = "Record") Then

						' Only the first three sections are required. A stream that ends before
						' the closing Record tag returns 0.
						If nRet > 0 And nRet2 > 0 And nRet3 > 0 Then
							Return 1
						Else
							Return 0
						End If
					End If
				End If
			Loop
		Catch
			Return 0
		End Try

		Return 0

	End Function

	'*-------------------------------------------------------------------------------
	'*  Function : InitBufData
	'*  Content  : Make-clean the data object which contains only one span
	'*  Argm     : Integer       span     : Spans in the data object
	'*             OneData           src      : Data object to be filled
	'*-------------------------------------------------------------------------------
    Private Sub InitBufData(ByVal span As Integer, ByRef src As OneData)
        ' Arrays are sized with span as the upper bound, giving span+1 rows and span+2 axes.
        If span < 0 Then span = 0
        With src
            ReDim .dat_f0(A_DATF0)
            ReDim .dat_f1(span, A_DATF1)
            ReDim .dat_f2(span, 25)
			ReDim .dat_f3(span, A_DATF3)
            ReDim .dat_i0(A_DATI0)
			ReDim .dat_i1(span, A_DATI1)
            ReDim .dat_i2(span, MAX_LOAD)
            ReDim .dat_c1(span)
            ReDim .axis(span + 1)		'2003/05/08 why was this "axis(span + 1)"
            ReDim .dat_name(span, MAX_LOAD)
        End With
    End Sub
	'*-------------------------------------------------------------------------------
	'*  Function : CopyOneData
	'*  Content  : Copy data from src to dst with given spans
	'*  Argm     : Integer       span     : Spans in the data object
	'*             OneData           Src      : Src Data
	'*             OneData           Dst      : Dest Data
	'*-------------------------------------------------------------------------------
	Private Sub CopyOneData(ByVal span As Integer, ByVal src As OneData, ByRef dst As OneData)

		Dim i, j As Integer

		With dst
			.title = src.title
			For i = 0 To A_DATF0
				.dat_f0(i) = src.dat_f0(i)
			Next

			' The bounds match InitBufData, so dst must be sized for at least span spans.
			For i = 0 To span
				For j = 0 To A_DATF1
					.dat_f1(i, j) = src.dat_f1(i, j)
				Next
				For j = 0 To 25
					.dat_f2(i, j) = src.dat_f2(i, j)
				Next
				For j = 0 To A_DATF3
					.dat_f3(i, j) = src.dat_f3(i, j)
				Next
			Next

			For i = 0 To A_DATI0
				.dat_i0(i) = src.dat_i0(i)
			Next
			For i = 0 To span
				For j = 0 To A_DATI1
					.dat_i1(i, j) = src.dat_i1(i, j)
				Next
				For j = 0 To MAX_LOAD
					.dat_i2(i, j) = src.dat_i2(i, j)
				Next
				.dat_c1(i) = src.dat_c1(i)
				For j = 0 To MAX_LOAD
					.dat_name(i, j) = src.dat_name(i, j)
				Next
			Next

			For i = 0 To span + 1
				.axis(i) = src.axis(i)
			Next
			.err_num = src.err_num
		End With

	End Sub

End Class
