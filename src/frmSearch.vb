' Defines a Windows Forms form as a designer-generated partial class. The constructor builds it
' through InitializeComponent, and Dispose releases its component container. Fields hold its
' grids, buttons, list boxes, labels, layout panels, picture boxes, web browser and progress bar.
' Alongside the controls it keeps one OleDb connection and, for each of many row sources, a
' DataSet, an OleDbDataAdapter, an SQL string and two integer counters. Several of those sources
' also get an Id and Name pair for a chosen value.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The only step is InitializeComponent, so any setup added to this constructor belongs after
    ''' that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally runs the base Dispose even when disposing the component container
        ' throws, so the form's window handle is still released.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. The Nothing check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods in any part of this partial class attach to
    ''' their events with Handles clauses. Friend access lets other code in the same assembly reach
    ''' each control directly.
    ''' </summary>
    Friend WithEvents dtgManuyList As System.Windows.Forms.DataGridView
    Friend WithEvents btnManuyShow As System.Windows.Forms.Button
    Friend WithEvents lblShemManuy As System.Windows.Forms.Label
    Friend WithEvents btnManuyDelete As System.Windows.Forms.Button
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents btnMevukash As System.Windows.Forms.Button
    Friend WithEvents lstAdGil As System.Windows.Forms.ListBox
    Friend WithEvents lstMegil As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtgGender As System.Windows.Forms.DataGridView
    Friend WithEvents dtgMishpachti As System.Windows.Forms.DataGridView
    Friend WithEvents dtgMotza As System.Windows.Forms.DataGridView
    Friend WithEvents dtgSafa As System.Windows.Forms.DataGridView
    Friend WithEvents dtgDat As System.Windows.Forms.DataGridView
    Friend WithEvents dtgHaskala As System.Windows.Forms.DataGridView
    Friend WithEvents dtgGuf As System.Windows.Forms.DataGridView
    Friend WithEvents btnSaveSearchManuy As System.Windows.Forms.Button
    Friend WithEvents btnSichot As System.Windows.Forms.Button
    Friend WithEvents btnPgishot As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tplRenterel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnEmail As System.Windows.Forms.Button
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnManuyExtra As System.Windows.Forms.Button
    Friend WithEvents tlpMenu As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents wbrMain As System.Windows.Forms.WebBrowser
    Friend WithEvents txtHodaot As System.Windows.Forms.TextBox
    Friend WithEvents tlpStatus As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents btnBlue As System.Windows.Forms.Button
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBlueRound As System.Windows.Forms.Button
    Friend WithEvents btnGreenRound As System.Windows.Forms.Button
    Friend WithEvents lblSochenOrStatus As System.Windows.Forms.Label
    Friend WithEvents lblStatusTochna As System.Windows.Forms.Label
    Friend WithEvents prgYamimLeft As System.Windows.Forms.ProgressBar
    Friend WithEvents btnShidrug As System.Windows.Forms.Button
    Friend WithEvents btnIndex As System.Windows.Forms.Button
    Friend WithEvents btnKartisNew As System.Windows.Forms.Button
    Friend WithEvents btnTizkorot As System.Windows.Forms.Button
    Friend WithEvents lblBasad As System.Windows.Forms.Label
    Friend WithEvents btnPgishotMain As System.Windows.Forms.Button
    Friend WithEvents btnShonot As System.Windows.Forms.Button
    Friend WithEvents tlpTime As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents chkZihuy As System.Windows.Forms.CheckBox
    Friend WithEvents tlpEsek As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnEsek As System.Windows.Forms.Button
    Friend WithEvents tlpEsekDetails As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblKtovetEirMikud As System.Windows.Forms.Label
    Friend WithEvents lblTelFax As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblShem As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTopMenu As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblClosing As System.Windows.Forms.Label

    ''' <summary>
    ''' One connection object is created with the form and can be shared by every adapter declared
    ''' below. Each adapter works only if that adapter's command is given this connection.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection
    ''' <summary>
    ''' The suffix-free DataSet, adapter, SQL text and two counters form one group. Each later
    ''' suffix repeats the same five-field pattern for a separate row source, so no group's DataSet
    ''' or counters touch another's.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDb.OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' incDec and MaxRows start at 0 as Integer fields. Any code comparing them reads zero until a
    ''' fill sets a value.
    ''' </summary>
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim dsSK As New DataSet
    Dim daSK As New OleDb.OleDbDataAdapter
    Dim sqlSK As String
    Dim incDecSK As Integer
    Dim MaxRowsSK As Integer
    Dim dsGD As New DataSet
    Dim daGD As New OleDb.OleDbDataAdapter
    Dim sqlGD As String
    Dim incDecGD As Integer
    Dim MaxRowsGD As Integer
    ''' <summary>
    ''' Each Id/Name pair holds one chosen value as a number with its text. The Id defaults to 0 and
    ''' the Name to Nothing until something is chosen, so code reading them must allow for both
    ''' defaults.
    ''' </summary>
    Dim GenderIdChoose As Integer
    Dim GenderNameChoose As String
    Dim dsMP As New DataSet
    Dim daMP As New OleDb.OleDbDataAdapter
    Dim sqlMP As String
    Dim incDecMP As Integer
    Dim MaxRowsMP As Integer
    Dim MishpachtiIdChoose As Integer
    Dim MishpachtiNameChoose As String
    Dim dsMT As New DataSet
    Dim daMT As New OleDb.OleDbDataAdapter
    Dim sqlMT As String
    Dim incDecMT As Integer
    Dim MaxRowsMT As Integer
    Dim MotzaIdChoose As Integer
    Dim MotzaNameChoose As String
    Dim dsSF As New DataSet
    Dim daSF As New OleDb.OleDbDataAdapter
    Dim sqlSF As String
    Dim incDecSF As Integer
    Dim MaxRowsSF As Integer
    Dim SafaIdChoose As Integer
    Dim SafaNameChoose As String
    Dim dsDT As New DataSet
    Dim daDT As New OleDb.OleDbDataAdapter
    Dim sqlDT As String
    Dim incDecDT As Integer
    Dim MaxRowsDT As Integer
    Dim DatIdChoose As Integer
    Dim DatNameChoose As String
    Dim dsHS As New DataSet
    Dim daHS As New OleDb.OleDbDataAdapter
    Dim sqlHS As String
    Dim incDecHS As Integer
    Dim MaxRowsHS As Integer
    Dim HaskalaIdChoose As Integer
    Dim HaskalaNameChoose As String
    Dim dsGF As New DataSet
    Dim daGF As New OleDb.OleDbDataAdapter
    Dim sqlGF As String
    Dim incDecGF As Integer
    Dim MaxRowsGF As Integer
    Dim GufIdChoose As Integer
    Dim GufNameChoose As String
    Dim dsMV As New DataSet
    Dim daMV As New OleDb.OleDbDataAdapter
    Dim sqlMV As String
    Dim incDecMV As Integer
    Dim MaxRowsMV As Integer
    ''' <summary>
    ''' The groups from here to the end of the list keep the five-field pattern without the Id/Name
    ''' pair.
    ''' </summary>
    Dim dsSC As New DataSet
    Dim daSC As New OleDb.OleDbDataAdapter
    Dim sqlSC As String
    Dim incDecSC As Integer
    Dim MaxRowsSC As Integer
    Dim dsDE As New DataSet
    Dim daDE As New OleDb.OleDbDataAdapter
    Dim sqlDE As String
    Dim incDecDE As Integer
    Dim MaxRowsDE As Integer
    Dim dsTZ As New DataSet
    Dim daTZ As New OleDb.OleDbDataAdapter
    Dim sqlTZ As String
    Dim incDecTZ As Integer
    Dim MaxRowsTZ As Integer
    Dim dsKT As New DataSet
    Dim daKT As New OleDb.OleDbDataAdapter
    Dim sqlKT As String
    Dim incDecKT As Integer
    Dim MaxRowsKT As Integer
    ''' <summary>
    ''' SachMenuyim is a plain Integer that defaults to 0 and holds no reference to any DataSet.
    ''' </summary>
    Dim SachMenuyim As Integer
    ''' <summary>
    ''' Megil and AdGil share their names with the lstMegil and lstAdGil list boxes. They are
    ''' separate Integer fields, so the values must be copied between them and the list boxes
    ''' explicitly.
    ''' </summary>
    Dim Megil As Integer
    Dim AdGil As Integer
    ''' <summary>
    ''' As a Byte, KnisaRishonaLeSearch can only hold 0 through 255 and starts at 0. Assigning a
    ''' value outside that range raises an OverflowException.
    ''' </summary>
    Dim KnisaRishonaLeSearch As Byte
End Class
