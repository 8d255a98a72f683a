Imports System.Windows.Forms
Imports NorleNix
Imports NorleNix.Controls
Imports NorleNix.Menu
Imports NorleNix.Menu.NodeType
Imports NorleNix.Model
Imports NorleNix.TelComGSM
Imports System.IO.Ports
Imports NorleNix.Show
Imports NorleNix.EDIT
Imports NorleNix.FrmWarning

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private LFlag As Boolean = False
    Private NetErr As Boolean = False
    Private tempWarnfr As New NorleNix.FrmWarning()
    Public SplitState As Boolean = True
    Private SplitRefresh As Boolean = False
    Private TreeFix As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not on the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its handle even if disposing the
            ' component list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
