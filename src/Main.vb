Imports Microsoft.Win32
Imports System.Management
Imports System.Diagnostics
Imports System.Security
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBoxMainIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSettings As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSecondTitle As System.Windows.Forms.Label
    Friend WithEvents LabelOSDetectedNone As System.Windows.Forms.Label
    Friend WithEvents LabelRamInstalledNone As System.Windows.Forms.Label
    Friend WithEvents ButtonMain As System.Windows.Forms.Button
    Friend WithEvents LabelServicesNone As System.Windows.Forms.Label
    Friend WithEvents LabelRegistrySettingsNone As System.Windows.Forms.Label
    Friend WithEvents LabelOSDetected As System.Windows.Forms.Label
    Friend WithEvents LabelRamInstalled As System.Windows.Forms.Label
    Friend WithEvents LabelRegisrtySettings As System.Windows.Forms.Label
    Friend WithEvents LabelServices As System.Windows.Forms.Label
    Friend WithEvents LabelFinalRestart As System.Windows.Forms.Label
    Friend WithEvents LabelFinalRestartNone As System.Windows.Forms.Label
    Friend WithEvents LabelSite As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxClose As System.Windows.Forms.PictureBox
    Friend WithEvents PanelUpMove As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxHide As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSeparateWhite As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitel As System.Windows.Forms.Label
    Friend WithEvents ButtonTest As System.Windows.Forms.Button
    Friend WithEvents ToolTipMain As System.Windows.Forms.ToolTip
    Friend WithEvents VerProgressBarCPU1 As MyVerticalProgessBar
    Friend WithEvents VerProgressBarCPUTemp As MyVerticalProgessBar
    Friend WithEvents VerProgressBarRam As MyVerticalProgessBar
    Friend WithEvents LabelRam As System.Windows.Forms.Label
    Friend WithEvents LabelCPU1 As System.Windows.Forms.Label
    Friend WithEvents LabelCPUTemp As System.Windows.Forms.Label
    Friend WithEvents LabelCPU2 As System.Windows.Forms.Label
    Friend WithEvents VerProgressBarCPU2 As MyVerticalProgessBar
    Friend WithEvents Usage As System.Windows.Forms.Timer
    Friend WithEvents CPU1Counter As System.Diagnostics.PerformanceCounter
    Friend WithEvents CPU2Counter As System.Diagnostics.PerformanceCounter
    Friend WithEvents RAMCounter As System.Diagnostics.PerformanceCounter
    Friend WithEvents LabelOSArchitectureNone As System.Windows.Forms.Label
    Friend WithEvents LabelCPU2Perc As System.Windows.Forms.Label
    Friend WithEvents LabelRamPerc As System.Windows.Forms.Label
    Friend WithEvents LabelCPU1Perc As System.Windows.Forms.Label
    Friend WithEvents LabelCPUTempPerc As System.Windows.Forms.Label
    Friend WithEvents LabelOSArchitecture As System.Windows.Forms.Label
    Friend WithEvents LowUsage As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStripTrayIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IconTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelProcessesInMemoryNone As System.Windows.Forms.Label
    Friend WithEvents LabelProcessesInMemory As System.Windows.Forms.Label
    Friend WithEvents PanelAd As System.Windows.Forms.Panel
    Friend WithEvents PanelMainScreen As System.Windows.Forms.Panel

    Private errori, ErroriRegistro As Integer
    Private NewPoint As New Point
    Dim X As Integer
    Dim Y As Integer
    ''' <summary>
    ''' Windows treats -1 for both sizes as a request to trim this process's working set. The call
    ''' returns zero when it fails.
    ''' </summary>
    Public Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer

    ''' <summary>
    ''' InitializeComponent has to run first. Every WithEvents field stays Nothing until it is
    ''' assigned there, and the event handlers are attached only at that assignment.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws, so the
        ' window handle is still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. components is Nothing when no designer component needed a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
