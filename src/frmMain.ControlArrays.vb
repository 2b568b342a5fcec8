Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	'This call is required by the Windows Form Designer.
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	'Form overrides dispose to clean up the component list.
	<DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' MyBase.Dispose sits in Finally so the form's own resources are released even if
		' disposing the components throws.
		Try
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer

#End Region

#Region "Generic Variables"

	' Structural Analysis Variables
	Private CurData As Integer = 1

#End Region

#Region "Input Variables"
	' Calculators' Input Variables
	Private txtAxis(10) As TextBox
	Private radPos1(9) As RadioButton
	Private radPos2(9) As RadioButton
	Private lblAxis1(10) As Label
	Private lblAxis2(10) As Label
	Private lblResf(A_LBL_RESF) As Label
	Private txtDati(17) As NumericUpDown

	Private picLoad(4) As PictureBox

	Private lblInp1(4, 4) As Label
	Private lblInp2(4, 4) As Label
	Private lblName(4) As Label
	Private lblBoth(4) As Label

	Private lblDelete(4) As LinkLabel

#End Region

End Class
