' Declares a Windows Forms form, its controls and a large block of private state. The state is an
' OLE DB connection plus repeated groups of DataSet, OleDbDataAdapter, SQL text and counters, most
' of them with a chosen id and name. Further fields hold picture file names and paths, file-copy
' strings, displayed ids with row indexes, and an image. The constructor builds the controls
' through InitializeComponent, and Dispose frees the component container before the base form
' tears itself down. The class also declares a direct call to the Win32 CopyFileA function in
' kernel32.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent runs first so that the control fields below are assigned before any
    ''' other code on the form reaches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing = True) and only if
            ' it exists. A finalizer call passes False and must not touch other managed objects.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form then releases its window handle and disposes its child controls, so
            ' the controls declared below need no separate disposal.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind event handlers to these fields. Assigning a new
    ''' control to a field moves those handlers to the new object automatically.
    ''' </summary>
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic9 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPicMain As System.Windows.Forms.Button
    Friend WithEvents btnPic1 As System.Windows.Forms.Button
    Friend WithEvents btnPic2 As System.Windows.Forms.Button
    Friend WithEvents btnPic4 As System.Windows.Forms.Button
    Friend WithEvents btnPic3 As System.Windows.Forms.Button
    Friend WithEvents btnPic9 As System.Windows.Forms.Button
    Friend WithEvents btnPic8 As System.Windows.Forms.Button
    Friend WithEvents btnPic7 As System.Windows.Forms.Button
    Friend WithEvents btnPic6 As System.Windows.Forms.Button
    Friend WithEvents btnPic10 As System.Windows.Forms.Button
    Friend WithEvents btnPic5 As System.Windows.Forms.Button
    Friend WithEvents tlpPics As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpBottomandPics As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnBitul As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkPaeil As System.Windows.Forms.CheckBox
    Friend WithEvents chkYeladim As System.Windows.Forms.CheckBox
    Friend WithEvents chkMeashen As System.Windows.Forms.CheckBox
    Friend WithEvents chkArmy As System.Windows.Forms.CheckBox
    Friend WithEvents chkLaavorMakom As System.Windows.Forms.CheckBox
    Friend WithEvents chkRishayonNehiga As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarie As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEzor As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three grids are the only DataGridView controls declared here. Each is a distinct
    ''' control whose selection must be read separately.
    ''' </summary>
    Friend WithEvents dtgEyes As System.Windows.Forms.DataGridView
    Friend WithEvents dtgHairColor As System.Windows.Forms.DataGridView
    Friend WithEvents dtgHairType As System.Windows.Forms.DataGridView
    Friend WithEvents picLoad As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' A single connection is shared by every adapter declared below. It is created without a
    ''' connection string and is not opened here, so it must be configured before any adapter fills.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer

    '----------------dsGD = Data Set Gender Definition-------------------

    Dim dsGD As New DataSet
    ''' <summary>
    ''' Each group like this one has the same shape: its own DataSet, its own adapter and SQL text,
    ''' two Integer counters, and an id/name pair. Until assigned, the id reads 0 and the name reads
    ''' Nothing, so an unset choice looks like id 0.
    ''' </summary>
    Dim daGD As New OleDbDataAdapter
    Dim sqlGD As String
    Dim incDecGD As Integer
    Dim MaxRowsGD As Integer
    Dim GenderIdChoose As Integer
    Dim GenderNameChoose As String

    '-----dsMP = Data Set Family Type Definition-----

    Dim dsMP As New DataSet
    Dim daMP As New OleDbDataAdapter
    Dim sqlMP As String
    Dim incDecMP As Integer
    Dim MaxRowsMP As Integer
    Dim MishpachtiIdChoose As Integer
    Dim MishpachtiNameChoose As String

    '-----dsMT = Data Set MOTZA Definition-----

    Dim dsMT As New DataSet
    Dim daMT As New OleDbDataAdapter
    Dim sqlMT As String
    Dim incDecMT As Integer
    Dim MaxRowsMT As Integer
    Dim MotzaIdChoose As Integer
    Dim MotzaNameChoose As String

    '------dsSF = Data Set Safa Definition-----
    Dim dsSF As New DataSet
    Dim daSF As New OleDbDataAdapter
    Dim sqlSF As String
    Dim incDecSF As Integer
    Dim MaxRowsSF As Integer
    Dim SafaIdChoose As Integer
    Dim SafaNameChoose As String

    '-----dsDT = Data Set Dat Definition-----

    Dim dsDT As New DataSet
    Dim daDT As New OleDbDataAdapter
    Dim sqlDT As String
    Dim incDecDT As Integer
    Dim MaxRowsDT As Integer
    Dim DatIdChoose As Integer
    Dim DatNameChoose As String


    '-----dsHS = Data Set Haskala Definition-----

    Dim dsHS As New DataSet
    Dim daHS As New OleDbDataAdapter
    Dim sqlHS As String
    Dim incDecHS As Integer
    Dim MaxRowsHS As Integer
    Dim HaskalaIdChoose As Integer
    Dim HaskalaNameChoose As String

    '-----dsGF = Data Set Guf Definition-----

    Dim dsGF As New DataSet
    Dim daGF As New OleDbDataAdapter
    Dim sqlGF As String
    Dim incDecGF As Integer
    Dim MaxRowsGF As Integer
    Dim GufIdChoose As Integer
    Dim GufNameChoose As String

    '---------------------------------------------
    '-----dsEY = Data Set EyesColor Definition-----

    Dim dsEY As New DataSet
    Dim daEY As New OleDbDataAdapter
    Dim sqlEY As String
    Dim incDecEY As Integer
    Dim MaxRowsEY As Integer
    Dim EyesIdChoose As Integer
    Dim EyesNameChoose As String

    '-----dsHC = Data Set HairColor Definition-----

    Dim dsHC As New DataSet
    Dim daHC As New OleDbDataAdapter
    Dim sqlHC As String
    Dim incDecHC As Integer
    Dim MaxRowsHC As Integer
    Dim HairColorIdChoose As Integer
    Dim HairColorNameChoose As String

    '-----dsHT = Data Set HairType Definition-----

    Dim dsHT As New DataSet
    Dim daHT As New OleDbDataAdapter
    Dim sqlHT As String
    Dim incDecHT As Integer
    Dim MaxRowsHT As Integer
    Dim HairTypeIdChoose As Integer
    Dim HairTypeNameChoose As String

    '-----dsCT = Data Set City Definition-----

    Dim dsCT As New DataSet
    ''' <summary>
    ''' Unlike the groups above, this group has no id/name pair, only the DataSet, adapter, SQL text
    ''' and counters.
    ''' </summary>
    Dim daCT As New OleDbDataAdapter
    Dim sqlCT As String
    Dim incDecCT As Integer
    Dim MaxRowsCT As Integer

    '----------------

    Public Declare Function apiCopyFile Lib "kernel32" Alias "CopyFileA" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer
    ''' <summary>
    ''' One dialog instance is reused for every picture pick. It keeps its last FileName and folder
    ''' between showings unless they are reset.
    ''' </summary>
    Dim Ofd As New OpenFileDialog
    ''' <summary>
    ''' These are eleven picture names, one for btnPicMain and one for each of btnPic1 through
    ''' btnPic10, so the index in each name matches its button.
    ''' </summary>
    Dim ShemTmunaMain As String
    Dim ShemTmuna1 As String
    Dim ShemTmuna2 As String
    Dim ShemTmuna3 As String
    Dim ShemTmuna4 As String
    Dim ShemTmuna5 As String
    Dim ShemTmuna6 As String
    Dim ShemTmuna7 As String
    Dim ShemTmuna8 As String
    Dim ShemTmuna9 As String
    Dim ShemTmuna10 As String

    Dim SourceFile As String
    Dim ShaaNow As String
    Dim ShemKovetzChadash As String
    Dim DestinationFile As String
    Dim KovetzExtension As String
    Dim OdShem As String

    ''' <summary>
    ''' These parallel the picture names one for one (Main, then 1 through 10), so an edit to one
    ''' set has to be mirrored in the other.
    ''' </summary>
    Dim NativManuyMain As String
    Dim NativManuy1 As String
    Dim NativManuy2 As String
    Dim NativManuy3 As String
    Dim NativManuy4 As String
    Dim NativManuy5 As String
    Dim NativManuy6 As String
    Dim NativManuy7 As String
    Dim NativManuy8 As String
    Dim NativManuy9 As String
    Dim NativManuy10 As String

    ''' <summary>
    ''' There are ten id/row-index pairs, one per category group above that carries a chosen id.
    ''' Every index starts at 0, which is also the first row of a grid or list, so an unassigned
    ''' index cannot be told apart from a real first-row position.
    ''' </summary>
    Dim GenderIdShow As Integer
    Dim GenderRowIndex As Integer
    Dim MishpachtiIdShow As Integer
    Dim MishpachtiRowIndex As Integer
    Dim MotzaIdShow As Integer
    Dim MotzaRowIndex As Integer
    Dim SafaIdShow As Integer
    Dim SafaRowIndex As Integer
    Dim DatIdShow As Integer
    Dim DatRowIndex As Integer
    Dim HaskalaIdShow As Integer
    Dim HaskalaRowIndex As Integer
    Dim GufIdShow As Integer
    Dim GufRowIndex As Integer
    Dim EyesIdShow As Integer
    Dim EyesRowIndex As Integer
    Dim HairTypeIdShow As Integer
    Dim HairTypeRowIndex As Integer
    Dim HairColorIdShow As Integer
    Dim HairColorRowIndex As Integer

    ''' <summary>
    ''' These Integers start at 0 and the String starts as Nothing until code on the form assigns
    ''' them.
    ''' </summary>
    Dim Yom As Integer
    Dim Chodesh As Integer
    Dim Shana As Integer
    Dim Ivri As String


    ''' <summary>
    ''' An Image holds unmanaged GDI+ resources. Replacing this field without disposing the previous
    ''' Image leaves those resources to the finalizer.
    ''' </summary>
    Dim ShemPic As Image


End Class
