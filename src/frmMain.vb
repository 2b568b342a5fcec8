' Declares this partial Windows Form's controls and its private state: data count, input mode, the
' data array, current path and file name, change flag, recent file, title and XML root constants,
' and target and index fields. No logic runs here. Option Strict Off allows implicit narrowing
' conversions and late binding in this file.
Option Strict Off
Option Explicit On 


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring controls WithEvents lets methods attach to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents picMoment As System.Windows.Forms.PictureBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents LinkUpdatePic As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuNameOld As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelSelect1 As System.Windows.Forms.Label
    Friend WithEvents LabelSelect2 As System.Windows.Forms.Label

' 連続梁用 画面の作成［form 定義部］   ***************************************


#Region "ユーザー定義"
    ' データ定義
    Private Counter As Integer                  ' データ数保持
    Private CurMode As Integer                  ' 入力モードカウンタ
    ''' <summary>
    ''' The array is Nothing until it is sized with ReDim, so code must allocate it before indexing.
    ''' </summary>
    Private Data() As OneData                   ' データ入力（クリッカブルマップを兼用）

    Private CurPath As String                   ' データパス
    Private CurName As String                   ' データファイル名
    Private DataChanged As Integer              ' データ更新フラグ
    Private RecentFile As String                ' 最近使用されたデータ

    Private Const TITLE_NEW As String = "新しいデータ"
    Private Const TITLE_NONE As String = "無題"

    Private Const A_LBL_RESF As Integer = 15    ' 数値出力個数
    Private Const XML_ROOT As String = "連続梁の一連計算"
#End Region


#Region "コントロール"
    ' 座標データボックス

    ' 位置データ入力ボックス
#End Region


    ' 一連計算モジュール（ポインタは(1) 左 (2)右）
    Private pr_flag() As Integer
    Private nTargetStage As Integer
    Private nTargetType As Integer
    Private nTarget1 As Integer
    Private nTarget2 As Integer
    ''' <summary>
    ''' This two-dimensional array is also unallocated until it is given bounds with ReDim.
    ''' </summary>
    Private pr_index(,) As Integer
    Private pr_index_count As Integer


#Region "Data Definition"
    ' *********************
    ' データ定義
    ' *********************
#End Region


End Class
