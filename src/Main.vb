' Declares the controls and private state of a Krypton-themed main window and handles its
' construction and disposal. The constructor builds the interface through InitializeComponent, and
' Dispose tears it down: first the designer's component container, then the base form. The fields
' in the Variables region start at their defaults (zero, False or Nothing), except the XML
' document, which exists as soon as the form does.
Imports Microsoft.Win32
Imports System.Xml
Imports ComponentFactory.Krypton.Toolkit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, any handler declared with Handles on one of them
    ''' attaches when the field is assigned and moves to the new object if the field is reassigned.
    ''' </summary>
    Friend WithEvents KryptonNumericUpDown10 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonNumericUpDown9 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TrayOpts As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonRadioButton5 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton4 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonColorButton1 As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonCheckButton4 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents Office2010BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2007BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SparkleOrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparklePurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2003ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionalSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Variables"

    ''' <summary>
    ''' As Integer values start at zero and cannot exceed 2,147,483,647, so anything stored here
    ''' must fit that range or assignment overflows.
    ''' </summary>
    Private Total_RAM As Integer
    Private Total_Vitrual As Integer
    Private Free_RAM As Integer
    Private Used_RAM As Integer
    Private Free_Vitrual As Integer
    Private Used_Virtual As Integer
    Private CPU_Usage As Integer

    ''' <summary>
    ''' Both flags start False and stay so until code sets them.
    ''' </summary>
    Private Load_Done As Boolean
    Private Checked_Upd As Boolean
    ''' <summary>
    ''' Created by the field initializer, which runs before the constructor body, so the document is
    ''' non-Nothing from the start unless reassigned.
    ''' </summary>
    Private xmlDoc As New XmlDocument

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, so read them with checks that accept
    ''' Nothing.
    ''' </summary>
    Private Total_Str As String
    Private Free_Str As String
    Private Used_Str As String

    Private TotalMB_Str As String
    Private TotalTr_Str As String

    ''' <summary>
    ''' In VB the 4 is the upper bound, giving five elements indexed 0 to 4, each Nothing at first.
    ''' </summary>
    Private Dlgs(4) As String

    ''' <summary>
    ''' Win32 FreeLibrary lowers a loaded module's reference count and returns nonzero on success
    ''' and zero on failure.
    ''' </summary>
    Private Declare Function FreeLibrary Lib "kernel32" (ByVal ModuleHandle As IntPtr) As Integer

#End Region

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent runs, so nothing may use them
    ''' before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched; components is Nothing when no component needed a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
