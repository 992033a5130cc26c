Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Filepath() As String
            Get
                Return CType(Me("Filepath"),String)
            End Get
            Set
                Me("Filepath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("75")>  _
        Public Property TsetpointHIGH1() As Decimal
            Get
                Return CType(Me("TsetpointHIGH1"),Decimal)
            End Get
            Set
                Me("TsetpointHIGH1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("71")>  _
        Public Property TsetpointLOW1() As Decimal
            Get
                Return CType(Me("TsetpointLOW1"),Decimal)
            End Get
            Set
                Me("TsetpointLOW1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property HsetpointHIGH1() As Decimal
            Get
                Return CType(Me("HsetpointHIGH1"),Decimal)
            End Get
            Set
                Me("HsetpointHIGH1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("96")>  _
        Public Property HsetpointLOW1() As Decimal
            Get
                Return CType(Me("HsetpointLOW1"),Decimal)
            End Get
            Set
                Me("HsetpointLOW1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SerialPort1() As String
            Get
                Return CType(Me("SerialPort1"),String)
            End Get
            Set
                Me("SerialPort1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SensorID1() As String
            Get
                Return CType(Me("SensorID1"),String)
            End Get
            Set
                Me("SensorID1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15")>  _
        Public Property RecordingFreq() As Integer
            Get
                Return CType(Me("RecordingFreq"),Integer)
            End Get
            Set
                Me("RecordingFreq") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RecordingActive() As Boolean
            Get
                Return CType(Me("RecordingActive"),Boolean)
            End Get
            Set
                Me("RecordingActive") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""h"& _ 
            "ttp://www.w3.org/2001/XMLSchema"" />")>  _
        Public Property SensorArray() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SensorArray"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("SensorArray") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SerialPort2() As String
            Get
                Return CType(Me("SerialPort2"),String)
            End Get
            Set
                Me("SerialPort2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SerialPort3() As String
            Get
                Return CType(Me("SerialPort3"),String)
            End Get
            Set
                Me("SerialPort3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SensorID2() As String
            Get
                Return CType(Me("SensorID2"),String)
            End Get
            Set
                Me("SensorID2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SensorID3() As String
            Get
                Return CType(Me("SensorID3"),String)
            End Get
            Set
                Me("SensorID3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("75")>  _
        Public Property TsetpointHIGH2() As Decimal
            Get
                Return CType(Me("TsetpointHIGH2"),Decimal)
            End Get
            Set
                Me("TsetpointHIGH2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("75")>  _
        Public Property TsetpointHIGH3() As Decimal
            Get
                Return CType(Me("TsetpointHIGH3"),Decimal)
            End Get
            Set
                Me("TsetpointHIGH3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("71")>  _
        Public Property TsetpointLOW2() As Decimal
            Get
                Return CType(Me("TsetpointLOW2"),Decimal)
            End Get
            Set
                Me("TsetpointLOW2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("71")>  _
        Public Property TsetpointLOW3() As Decimal
            Get
                Return CType(Me("TsetpointLOW3"),Decimal)
            End Get
            Set
                Me("TsetpointLOW3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property HsetpointHIGH2() As Decimal
            Get
                Return CType(Me("HsetpointHIGH2"),Decimal)
            End Get
            Set
                Me("HsetpointHIGH2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property HsetpointHIGH3() As Decimal
            Get
                Return CType(Me("HsetpointHIGH3"),Decimal)
            End Get
            Set
                Me("HsetpointHIGH3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("96")>  _
        Public Property HsetpointLOW2() As Decimal
            Get
                Return CType(Me("HsetpointLOW2"),Decimal)
            End Get
            Set
                Me("HsetpointLOW2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("96")>  _
        Public Property HsetpointLOW3() As Decimal
            Get
                Return CType(Me("HsetpointLOW3"),Decimal)
            End Get
            Set
                Me("HsetpointLOW3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USB_Port1() As String
            Get
                Return CType(Me("USB_Port1"),String)
            End Get
            Set
                Me("USB_Port1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USB_Port2() As String
            Get
                Return CType(Me("USB_Port2"),String)
            End Get
            Set
                Me("USB_Port2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USB_Port3() As String
            Get
                Return CType(Me("USB_Port3"),String)
            End Get
            Set
                Me("USB_Port3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""h"& _ 
            "ttp://www.w3.org/2001/XMLSchema"" />")>  _
        Public Property SensorAndPortArray() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SensorAndPortArray"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("SensorAndPortArray") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Ch2Active() As Boolean
            Get
                Return CType(Me("Ch2Active"),Boolean)
            End Get
            Set
                Me("Ch2Active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Ch3Active() As Boolean
            Get
                Return CType(Me("Ch3Active"),Boolean)
            End Get
            Set
                Me("Ch3Active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BackupSensor1Activated() As Boolean
            Get
                Return CType(Me("BackupSensor1Activated"),Boolean)
            End Get
            Set
                Me("BackupSensor1Activated") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SensorID1BU() As String
            Get
                Return CType(Me("SensorID1BU"),String)
            End Get
            Set
                Me("SensorID1BU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SensorID2BU() As String
            Get
                Return CType(Me("SensorID2BU"),String)
            End Get
            Set
                Me("SensorID2BU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SensorID3BU() As String
            Get
                Return CType(Me("SensorID3BU"),String)
            End Get
            Set
                Me("SensorID3BU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USB_Port1BU() As String
            Get
                Return CType(Me("USB_Port1BU"),String)
            End Get
            Set
                Me("USB_Port1BU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USB_Port2BU() As String
            Get
                Return CType(Me("USB_Port2BU"),String)
            End Get
            Set
                Me("USB_Port2BU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USB_Port3BU() As String
            Get
                Return CType(Me("USB_Port3BU"),String)
            End Get
            Set
                Me("USB_Port3BU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BackupSensor2Activated() As Boolean
            Get
                Return CType(Me("BackupSensor2Activated"),Boolean)
            End Get
            Set
                Me("BackupSensor2Activated") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BackupSensor3Activated() As Boolean
            Get
                Return CType(Me("BackupSensor3Activated"),Boolean)
            End Get
            Set
                Me("BackupSensor3Activated") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property M_Correction1() As Decimal
            Get
                Return CType(Me("M_Correction1"),Decimal)
            End Get
            Set
                Me("M_Correction1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property M_Correction1bu() As Decimal
            Get
                Return CType(Me("M_Correction1bu"),Decimal)
            End Get
            Set
                Me("M_Correction1bu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property M_Correction2() As Decimal
            Get
                Return CType(Me("M_Correction2"),Decimal)
            End Get
            Set
                Me("M_Correction2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property M_Correction2bu() As Decimal
            Get
                Return CType(Me("M_Correction2bu"),Decimal)
            End Get
            Set
                Me("M_Correction2bu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property M_Correction3() As Decimal
            Get
                Return CType(Me("M_Correction3"),Decimal)
            End Get
            Set
                Me("M_Correction3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property M_Correction3bu() As Decimal
            Get
                Return CType(Me("M_Correction3bu"),Decimal)
            End Get
            Set
                Me("M_Correction3bu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-5")>  _
        Public Property H_Correction1() As Decimal
            Get
                Return CType(Me("H_Correction1"),Decimal)
            End Get
            Set
                Me("H_Correction1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property H_Correction1bu() As Decimal
            Get
                Return CType(Me("H_Correction1bu"),Decimal)
            End Get
            Set
                Me("H_Correction1bu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property H_Correction2() As Decimal
            Get
                Return CType(Me("H_Correction2"),Decimal)
            End Get
            Set
                Me("H_Correction2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property H_Correction2bu() As Decimal
            Get
                Return CType(Me("H_Correction2bu"),Decimal)
            End Get
            Set
                Me("H_Correction2bu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property H_Correction3() As Decimal
            Get
                Return CType(Me("H_Correction3"),Decimal)
            End Get
            Set
                Me("H_Correction3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property H_Correction3bu() As Decimal
            Get
                Return CType(Me("H_Correction3bu"),Decimal)
            End Get
            Set
                Me("H_Correction3bu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EmailActive() As Boolean
            Get
                Return CType(Me("EmailActive"),Boolean)
            End Get
            Set
                Me("EmailActive") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EmailDestinationAddress() As String
            Get
                Return CType(Me("EmailDestinationAddress"),String)
            End Get
            Set
                Me("EmailDestinationAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EmailAddress() As String
            Get
                Return CType(Me("EmailAddress"),String)
            End Get
            Set
                Me("EmailAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EmailServer() As String
            Get
                Return CType(Me("EmailServer"),String)
            End Get
            Set
                Me("EmailServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EmailPassword() As String
            Get
                Return CType(Me("EmailPassword"),String)
            End Get
            Set
                Me("EmailPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property REMOTE_ON() As Boolean
            Get
                Return CType(Me("REMOTE_ON"),Boolean)
            End Get
            Set
                Me("REMOTE_ON") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property REMOTE_DataSource() As String
            Get
                Return CType(Me("REMOTE_DataSource"),String)
            End Get
            Set
                Me("REMOTE_DataSource") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property REMOTE_Database() As String
            Get
                Return CType(Me("REMOTE_Database"),String)
            End Get
            Set
                Me("REMOTE_Database") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property REMOTE_UserID() As String
            Get
                Return CType(Me("REMOTE_UserID"),String)
            End Get
            Set
                Me("REMOTE_UserID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property REMOTE_Password() As String
            Get
                Return CType(Me("REMOTE_Password"),String)
            End Get
            Set
                Me("REMOTE_Password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property REMOTE_Port() As String
            Get
                Return CType(Me("REMOTE_Port"),String)
            End Get
            Set
                Me("REMOTE_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property REMOTE_DatabaseType() As String
            Get
                Return CType(Me("REMOTE_DatabaseType"),String)
            End Get
            Set
                Me("REMOTE_DatabaseType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property REMOTE_Room1() As Integer
            Get
                Return CType(Me("REMOTE_Room1"),Integer)
            End Get
            Set
                Me("REMOTE_Room1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MistMode1() As String
            Get
                Return CType(Me("MistMode1"),String)
            End Get
            Set
                Me("MistMode1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MistMode2() As String
            Get
                Return CType(Me("MistMode2"),String)
            End Get
            Set
                Me("MistMode2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MistMode3() As String
            Get
                Return CType(Me("MistMode3"),String)
            End Get
            Set
                Me("MistMode3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MistONv1() As Integer
            Get
                Return CType(Me("MistONv1"),Integer)
            End Get
            Set
                Me("MistONv1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MistOFFv1() As Integer
            Get
                Return CType(Me("MistOFFv1"),Integer)
            End Get
            Set
                Me("MistOFFv1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MistONv2() As Integer
            Get
                Return CType(Me("MistONv2"),Integer)
            End Get
            Set
                Me("MistONv2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MistONv3() As Integer
            Get
                Return CType(Me("MistONv3"),Integer)
            End Get
            Set
                Me("MistONv3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MistOFFv2() As Integer
            Get
                Return CType(Me("MistOFFv2"),Integer)
            End Get
            Set
                Me("MistOFFv2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MistOFFv3() As Integer
            Get
                Return CType(Me("MistOFFv3"),Integer)
            End Get
            Set
                Me("MistOFFv3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("F")>  _
        Public Property TempUnits() As String
            Get
                Return CType(Me("TempUnits"),String)
            End Get
            Set
                Me("TempUnits") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.MoistRoom3.My.MySettings
            Get
                Return Global.MoistRoom3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
