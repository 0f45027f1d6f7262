Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Funktion zum automatischen Speichern von My.Settings"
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
        Public Property BeraterFirma() As String
            Get
                Return CType(Me("BeraterFirma"),String)
            End Get
            Set
                Me("BeraterFirma") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BeraterName() As String
            Get
                Return CType(Me("BeraterName"),String)
            End Get
            Set
                Me("BeraterName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BeraterStrasse() As String
            Get
                Return CType(Me("BeraterStrasse"),String)
            End Get
            Set
                Me("BeraterStrasse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BeraterOrt() As String
            Get
                Return CType(Me("BeraterOrt"),String)
            End Get
            Set
                Me("BeraterOrt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BeraterTel() As String
            Get
                Return CType(Me("BeraterTel"),String)
            End Get
            Set
                Me("BeraterTel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BeraterFax() As String
            Get
                Return CType(Me("BeraterFax"),String)
            End Get
            Set
                Me("BeraterFax") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BeraterMail() As String
            Get
                Return CType(Me("BeraterMail"),String)
            End Get
            Set
                Me("BeraterMail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BeraterWeb() As String
            Get
                Return CType(Me("BeraterWeb"),String)
            End Get
            Set
                Me("BeraterWeb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.67")>  _
        Public Property KostenHeizöl() As Double
            Get
                Return CType(Me("KostenHeizöl"),Double)
            End Get
            Set
                Me("KostenHeizöl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.625")>  _
        Public Property KostenErdgas() As Double
            Get
                Return CType(Me("KostenErdgas"),Double)
            End Get
            Set
                Me("KostenErdgas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.29")>  _
        Public Property KostenFlüssiggas() As Double
            Get
                Return CType(Me("KostenFlüssiggas"),Double)
            End Get
            Set
                Me("KostenFlüssiggas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.25")>  _
        Public Property KostenSteinkohle() As Double
            Get
                Return CType(Me("KostenSteinkohle"),Double)
            End Get
            Set
                Me("KostenSteinkohle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.27")>  _
        Public Property KostenBraunkohle() As Double
            Get
                Return CType(Me("KostenBraunkohle"),Double)
            End Get
            Set
                Me("KostenBraunkohle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.3")>  _
        Public Property KostenKoks() As Double
            Get
                Return CType(Me("KostenKoks"),Double)
            End Get
            Set
                Me("KostenKoks") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.2")>  _
        Public Property KostenPellets() As Double
            Get
                Return CType(Me("KostenPellets"),Double)
            End Get
            Set
                Me("KostenPellets") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("35")>  _
        Public Property KostenHolzhack() As Double
            Get
                Return CType(Me("KostenHolzhack"),Double)
            End Get
            Set
                Me("KostenHolzhack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("80")>  _
        Public Property KostenStückholz() As Double
            Get
                Return CType(Me("KostenStückholz"),Double)
            End Get
            Set
                Me("KostenStückholz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property KostenKWKfossil() As Double
            Get
                Return CType(Me("KostenKWKfossil"),Double)
            End Get
            Set
                Me("KostenKWKfossil") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property KostenKWKerneuerbar() As Double
            Get
                Return CType(Me("KostenKWKerneuerbar"),Double)
            End Get
            Set
                Me("KostenKWKerneuerbar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property KostenHWfossil() As Double
            Get
                Return CType(Me("KostenHWfossil"),Double)
            End Get
            Set
                Me("KostenHWfossil") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property KostenHWerneuerbar() As Double
            Get
                Return CType(Me("KostenHWerneuerbar"),Double)
            End Get
            Set
                Me("KostenHWerneuerbar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.225")>  _
        Public Property KostenStrom() As Double
            Get
                Return CType(Me("KostenStrom"),Double)
            End Get
            Set
                Me("KostenStrom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property KostenTeuerung() As Double
            Get
                Return CType(Me("KostenTeuerung"),Double)
            End Get
            Set
                Me("KostenTeuerung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.67")>  _
        Public Property pKostenHeizöl() As Double
            Get
                Return CType(Me("pKostenHeizöl"),Double)
            End Get
            Set
                Me("pKostenHeizöl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.625")>  _
        Public Property pKostenErdgas() As Double
            Get
                Return CType(Me("pKostenErdgas"),Double)
            End Get
            Set
                Me("pKostenErdgas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.29")>  _
        Public Property pKostenFlüssiggas() As Double
            Get
                Return CType(Me("pKostenFlüssiggas"),Double)
            End Get
            Set
                Me("pKostenFlüssiggas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.25")>  _
        Public Property pKostenSteinkohle() As Double
            Get
                Return CType(Me("pKostenSteinkohle"),Double)
            End Get
            Set
                Me("pKostenSteinkohle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.27")>  _
        Public Property pKostenBraunkohle() As Double
            Get
                Return CType(Me("pKostenBraunkohle"),Double)
            End Get
            Set
                Me("pKostenBraunkohle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.3")>  _
        Public Property pKostenKoks() As Double
            Get
                Return CType(Me("pKostenKoks"),Double)
            End Get
            Set
                Me("pKostenKoks") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.2")>  _
        Public Property pKostenPellets() As Double
            Get
                Return CType(Me("pKostenPellets"),Double)
            End Get
            Set
                Me("pKostenPellets") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("35")>  _
        Public Property pKostenHolzhack() As Double
            Get
                Return CType(Me("pKostenHolzhack"),Double)
            End Get
            Set
                Me("pKostenHolzhack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("80")>  _
        Public Property pKostenStückholz() As Double
            Get
                Return CType(Me("pKostenStückholz"),Double)
            End Get
            Set
                Me("pKostenStückholz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property pKostenKWKfossil() As Double
            Get
                Return CType(Me("pKostenKWKfossil"),Double)
            End Get
            Set
                Me("pKostenKWKfossil") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property pKostenKWKerneuerbar() As Double
            Get
                Return CType(Me("pKostenKWKerneuerbar"),Double)
            End Get
            Set
                Me("pKostenKWKerneuerbar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property pKostenHWfossil() As Double
            Get
                Return CType(Me("pKostenHWfossil"),Double)
            End Get
            Set
                Me("pKostenHWfossil") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.09")>  _
        Public Property pKostenHWerneuerbar() As Double
            Get
                Return CType(Me("pKostenHWerneuerbar"),Double)
            End Get
            Set
                Me("pKostenHWerneuerbar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.225")>  _
        Public Property pKostenStrom() As Double
            Get
                Return CType(Me("pKostenStrom"),Double)
            End Get
            Set
                Me("pKostenStrom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property pKostenTeuerung() As Double
            Get
                Return CType(Me("pKostenTeuerung"),Double)
            End Get
            Set
                Me("pKostenTeuerung") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Aktivierungscode() As String
            Get
                Return CType(Me("Aktivierungscode"),String)
            End Get
            Set
                Me("Aktivierungscode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property VerbrauchHzg() As Double
            Get
                Return CType(Me("VerbrauchHzg"),Double)
            End Get
            Set
                Me("VerbrauchHzg") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property VerbrauchWw() As Double
            Get
                Return CType(Me("VerbrauchWw"),Double)
            End Get
            Set
                Me("VerbrauchWw") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Energieprofil.My.MySettings
            Get
                Return Global.Energieprofil.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
