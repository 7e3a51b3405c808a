' Holds the designer half of a Krypton-styled main form: a file dialog, a context menu with
' language, theme, options and update entries, a run of theme items split by separators, and a
' timer. It also imports the psapi EmptyWorkingSet call and keeps form-level state: flags,
' counters and strings named after program, CPU, RAM, time and date conditions. Dispose releases
' the designer components before the base form.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports ComponentFactory.Krypton.Toolkit
Imports System.ComponentModel
Imports System.Threading

Namespace MzShutdownScheduler
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields, so assigning a new object to a field
    ''' moves its handlers to that object.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LaguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SparkleOrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparklePurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2003ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionalSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' EmptyWorkingSet trims the working set of the process behind the handle and returns nonzero
    ''' on success; SetLastError lets Marshal.GetLastWin32Error report why it failed.
    ''' </summary>
    <DllImport("psapi", SetLastError:=True)> _
    Private Shared Function EmptyWorkingSet(ByVal hProcess As IntPtr) As Integer
    End Function
    Public _Language_ As String
    Private xmlDoc As New Xml.XmlDocument
    Public ADD_OK As String
    Public DoneOK As String
    ''' <summary>
    ''' VB array bounds are inclusive, so CND(5) holds six strings, indexes 0 through 5.
    ''' </summary>
    Public CND(5) As String
    Public secs As String
    Private Programs_Done As Boolean
    Private Cpu_Done As Boolean
    Private Ram_Done As Boolean
    Private Time_Done As Boolean
    Private Date_Time_Done As Boolean
    Private Progs_Remaining As Integer
    Private Cpu_Usage As Integer
    Private Ram_Free As Integer
    Private time_passed As Integer
    Private cpu_for As Integer
    Private ram_for As Integer
    Private force_shutdown As Boolean
    Private Sound As String
    Private count_prcs As Integer
    ''' <summary>
    ''' Dim at class level declares a Private field, the same as difdays and dspan having Private.
    ''' </summary>
    Dim difdays As Integer
    Public Schedule_Started As Boolean
    Dim dspan As TimeSpan

    ''' <summary>
    ''' InitializeComponent creates the controls and assigns the WithEvents fields, so no control
    ''' may be used before it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, where managed objects such as the
            ' components container must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
