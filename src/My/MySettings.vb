' Holds five user-scoped settings (two integers, a font and two flags) behind one shared,
' synchronized instance. Each property reads or writes its value by name through the base class
' indexer. In Windows Forms builds, the first read of Default attaches a shutdown handler that
' saves the settings on exit. The My.Settings module property returns that same Default instance.
Option Strict On
Option Explicit On

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Synchronized wraps the instance so calls to it from several threads are serialized. It
        ''' is created once, and every caller of Default shares it.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Records whether AutoSaveSettings is already attached to Shutdown. It is read without the
    ''' lock on the fast path in Default.
    ''' </summary>
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' Values are saved only when the application's SaveMySettingsOnExit switch is on, so
        ' switching it off drops unsaved changes at shutdown.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               ' Double-checked locking. The outer test skips the lock once the handler is
               ' attached. The inner test stops a second thread that waited on the lock from
               ' attaching it again, which would make Save run twice on exit.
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
        
        ''' <summary>
        ''' When no saved user value exists, the default string "600" is converted to the Integer
        ''' 600. Being user-scoped, a new value can be set and saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("600")>  _
        Public Property RF_TIMER() As Integer
            Get
                ' The indexer returns Object, so CType converts it to Integer. It throws if the
                ' stored value cannot convert.
                Return CType(Me("RF_TIMER"),Integer)
            End Get
            Set
                Me("RF_TIMER") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property PG_LOOP() As Integer
            Get
                Return CType(Me("PG_LOOP"),Integer)
            End Get
            Set
                Me("PG_LOOP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tahoma, 15.75pt, style=Bold")>  _
        Public Property FONT() As Global.System.Drawing.Font
            Get
                Return CType(Me("FONT"),Global.System.Drawing.Font)
            End Get
            Set
                Me("FONT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AUTOPAGE() As Boolean
            Get
                Return CType(Me("AUTOPAGE"),Boolean)
            End Get
            Set
                Me("AUTOPAGE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SHORT_ONLY() As Boolean
            Get
                Return CType(Me("SHORT_ONLY"),Boolean)
            End Get
            Set
                Me("SHORT_ONLY") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' My.Settings: the one shared MySettings.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty

        ''' <summary>
        ''' Going through Default means the first use of My.Settings also triggers the one-time
        ''' handler hookup in Windows Forms builds.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.WelteRix.My.MySettings
            Get
                Return Global.WelteRix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
