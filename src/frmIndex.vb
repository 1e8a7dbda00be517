' Partial declaration of a Windows Forms window with a designer-generated constructor and Dispose,
' its button, text box, grid and layout panel controls, and one block of OleDb data fields per
' lookup group. Every group repeats the same layout of a DataSet, an OleDbDataAdapter, a SQL
' string and two counters, and most add a chosen Id and Name pair.
Imports System.Data.OleDb


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIndex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the WithEvents controls and until
    ''' then they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer and managed objects must
            ' not be touched; components stays Nothing if the designer added no components.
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
    ''' WithEvents lets Handles clauses attach to these controls, and Friend exposes them to other
    ''' code in the same assembly.
    ''' </summary>
    Friend WithEvents btnUpdateHaskala As System.Windows.Forms.Button
    Friend WithEvents btnSaveHaskala As System.Windows.Forms.Button
    Friend WithEvents txtHaskala As System.Windows.Forms.TextBox
    Friend WithEvents dtgHaskala As System.Windows.Forms.DataGridView
    Friend WithEvents tlpIndex As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnKoteretEyes As System.Windows.Forms.Button
    Friend WithEvents btnKoteretHairType As System.Windows.Forms.Button
    Friend WithEvents btnKoteretHairColor As System.Windows.Forms.Button
    Friend WithEvents btnKoteretGuf As System.Windows.Forms.Button
    Friend WithEvents btnKoteretMotza As System.Windows.Forms.Button
    Friend WithEvents btnKoteretSafa As System.Windows.Forms.Button
    Friend WithEvents btnKoteretDat As System.Windows.Forms.Button
    Friend WithEvents btnKoteretHaskala As System.Windows.Forms.Button

#Region "Variables"
    ''' <summary>
    ''' This connection, like every DataSet and adapter below, is created by New when the field is
    ''' set up, while the String fields start as Nothing.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' Integer fields start at 0, so counters and stored ids read 0 until they are assigned.
    ''' </summary>
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim dsDT As New DataSet
    Dim daDT As New OleDbDataAdapter
    Dim sqlDT As String
    Dim incDecDT As Integer
    Dim MaxRowsDT As Integer
    Dim DatIdChoose As Integer
    Dim DatNameChoose As String

    Dim dsMT As New DataSet
    Dim daMT As New OleDbDataAdapter
    Dim sqlMT As String
    Dim incDecMT As Integer
    Dim MaxRowsMT As Integer
    Dim MotzaIdChoose As Integer
    Dim MotzaNameChoose As String

    Dim dsSF As New DataSet
    Dim daSF As New OleDbDataAdapter
    Dim sqlSF As String
    Dim incDecSF As Integer
    Dim MaxRowsSF As Integer
    Dim SafaIdChoose As Integer
    Dim SafaNameChoose As String

    Dim dsHS As New DataSet
    Dim daHS As New OleDbDataAdapter
    Dim sqlHS As String
    Dim incDecHS As Integer
    Dim MaxRowsHS As Integer
    Dim HaskalaIdChoose As Integer
    Dim HaskalaNameChoose As String

    Dim dsGF As New DataSet
    Dim daGF As New OleDbDataAdapter
    Dim sqlGF As String
    Dim incDecGF As Integer
    Dim MaxRowsGF As Integer
    Dim GufIdChoose As Integer
    Dim GufNameChoose As String

    Dim dsHC As New DataSet
    Dim daHC As New OleDbDataAdapter
    Dim sqlHC As String
    Dim incDecHC As Integer
    Dim MaxRowsHC As Integer
    Dim HairColorIdChoose As Integer
    Dim HairColorNameChoose As String

    Dim dsHT As New DataSet
    Dim daHT As New OleDbDataAdapter
    Dim sqlHT As String
    Dim incDecHT As Integer
    Dim MaxRowsHT As Integer
    Dim HairTypeIdChoose As Integer
    Dim HairTypeNameChoose As String

    Dim dsEY As New DataSet
    Dim daEY As New OleDbDataAdapter
    Dim sqlEY As String
    Dim incDecEY As Integer
    Dim MaxRowsEY As Integer
    Dim EyesIdChoose As Integer
    Dim EyesNameChoose As String


    ''' <summary>
    ''' These last two groups keep only the DataSet, adapter, SQL string and two counters, with no
    ''' chosen Id or Name pair.
    ''' </summary>
    Dim dsKT As New DataSet
    Dim daKT As New OleDbDataAdapter
    Dim sqlKT As String
    Dim incDecKT As Integer
    Dim MaxRowsKT As Integer

    Dim dsDB As New DataSet
    Dim daDB As New OleDbDataAdapter
    Dim sqlDB As String
    Dim incDecDB As Integer
    Dim MaxRowsDB As Integer
    ''' <summary>
    ''' A Byte holds only 0 to 255, and with VB's default overflow checking, going past either end
    ''' raises OverflowException.
    ''' </summary>
    Dim NatunKaful As Byte

#End Region


End Class
