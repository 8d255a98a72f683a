' Declares the main window's toolbar and menu controls and the state fields it keeps: timers, a
' UDP client, print-stream fields and two string lists. The form is also built from a
' designer-generated partial class. The constructor must build the controls before any handler
' touches these WithEvents fields, and Dispose releases the designer's component container before
' the base form.
Imports System
Imports System.Threading
Imports System.IO.Ports
Imports System.IO
Imports System.Reflection.Assembly
Imports HG.Keyboard
Imports HG.Comm
Imports NorleNix.Resources
Imports NorleNix.Const
Imports FrmLogin
Imports NorleNix.Resources.NorleNix
Imports NorleNix.Keyboard
Imports System.Drawing.Printing
Imports HG.MonConfig
Imports NorleNix
Imports FPC2000M_D
Imports FPC1000M_D
Imports System.Net.Sockets
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TslLabelDisplay As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PortCboShow As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IpAddr2 As IpAddr
    Friend WithEvents TSLableModAddress As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ShowModAddr As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 波特率ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 无校验ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 奇校验ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 偶校验ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FPC1000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FPC2000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BpsToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem

    Dim LFlag As Boolean = False
    Dim PNodeIndex As Integer
    Dim ChildIndex As Integer
    Dim NetErr As Boolean = False
    ''' <summary>
    ''' Field initializers run when FrmMain is constructed, before the constructor body, so this
    ''' FrmWarning instance exists whether or not it is ever shown.
    ''' </summary>
    Dim tempWarnfr As New NorleNix.FrmWarning
    Dim sumCount, sumCountShow As Integer
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread by default, so code it triggers
    ''' must marshal back before touching the form's controls.
    ''' </summary>
    Dim ComTimer As Timers.Timer          '定时器  

    Dim IPbytes As Byte()                  'ip地址的字节数组
    Dim Receive As UdpClient '接收方,兼发送方

    Dim FPC1000_CurrentMonitorName As String

    Private printFont As Font
    Private streamToPrintTemp As StreamReader
    Private streamToPrint As StreamReader
    Private PageNum As Integer


    Public SplitState As Boolean = True
    Private SplitRefresh As Boolean = False
    Private TreeFix As Boolean = True

    ''' <summary>
    ''' Created with the form and public, so outside code can change its interval or start it. Its
    ''' Elapsed handlers follow the same threading rule as ComTimer.
    ''' </summary>
    Public WithEvents TimerLoop As New Timers.Timer    '循环查询定时器
    Private TimerLoop_Flag As Boolean

    ''' <summary>
    ''' Both lists start empty rather than Nothing, so code can call Add or read Count on them
    ''' without a null check.
    ''' </summary>
    Private ComMainList As New List(Of String)
    Private ComShowList As New List(Of String)

    ''' <summary>
    ''' InitializeComponent creates and wires every WithEvents control, so it must run before any
    ''' code here reads them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' components stays Nothing when the designer added no container components, hence the
            ' guard.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "       语言对应菜单处理       "

#End Region

End Class
