' Declares the window's controls and run-time state for three numbered mist sets, each pairing a
' cycle and a setpoint radio button with their panels and ON/OFF text boxes. Plain fields hold
' per-set countdowns, on flags and email-sent flags, plus a few shared values. The constructor
' builds the controls, and Dispose releases the component container before the base form cleans
' up.
Imports System
Imports System.Threading
Imports System.Math
Imports System.Timers
Imports System.IO.Ports


Imports IBM.Data.DB2

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The trailing number on each control name ties it to set 1, 2 or 3.
    ''' </summary>
    Friend WithEvents rMistModeCycle1 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelMistModeCycle1 As System.Windows.Forms.Panel
    Friend WithEvents PanelMistModeSetpoint1 As System.Windows.Forms.Panel
    Friend WithEvents tMistOFF1 As System.Windows.Forms.TextBox
    Friend WithEvents tMistON1 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PanelMistModeCycle2 As System.Windows.Forms.Panel
    Friend WithEvents tMistOFF2 As System.Windows.Forms.TextBox
    Friend WithEvents tMistON2 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents PanelMistModeSetpoint2 As System.Windows.Forms.Panel
    Friend WithEvents rMistModeSetpoint2 As System.Windows.Forms.RadioButton
    Friend WithEvents rMistModeCycle2 As System.Windows.Forms.RadioButton
    Friend WithEvents rMistModeSetpoint3 As System.Windows.Forms.RadioButton
    Friend WithEvents rMistModeCycle3 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelMistModeCycle3 As System.Windows.Forms.Panel
    Friend WithEvents tMistOFF3 As System.Windows.Forms.TextBox
    Friend WithEvents tMistON3 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents PanelMistModeSetpoint3 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Declared as Object, so any member use on it is resolved at run time rather than checked at
    ''' compile time.
    ''' </summary>
    Dim adapter As Object
    Dim countDown As Integer
    ''' <summary>
    ''' Each set keeps its own countdown and on flag, so changing one set leaves the others
    ''' untouched; the Integers start at 0.
    ''' </summary>
    Dim MistCountDown1 As Integer
    Dim MistCountDown2 As Integer
    Dim MistCountDown3 As Integer
    Dim MistOn1 As Boolean = False
    Dim MistOn2 As Boolean = False
    Dim MistOn3 As Boolean = False
    ''' <summary>
    ''' Booleans default to False, so every email flag starts cleared.
    ''' </summary>
    Dim emailRangeSent1 As Boolean
    Dim emailRangeSent2 As Boolean
    Dim emailRangeSent3 As Boolean
    Dim emailSensorSent1 As Boolean
    Dim emailSensorSent2 As Boolean
    Dim emailSensorSent3 As Boolean
    Dim trigger As Boolean = False
    Dim SelectedSensorIndex As Integer
    ''' <summary>
    ''' Both saved tab pages start as Nothing until something assigns them.
    ''' </summary>
    Dim tabPage2Save As System.Windows.Forms.TabPage = Nothing
    Dim tabPage3Save As System.Windows.Forms.TabPage = Nothing

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent assigns them, so it
    ''' must run before any of them is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, not when disposing is
            ' False, and only if a container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
