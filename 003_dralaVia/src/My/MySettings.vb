' Exposes application settings through one shared, synchronized instance, and under the
' WindowsForms application model can save them at shutdown. The first read of Default adds
' AutoSaveSettings to the Shutdown event. A flag and a lock make sure that handler is added only
' once, even when threads race. The two connection-string properties are application-scoped and
' read-only; each looks up its value by key and falls back to the default in its attribute.
Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Synchronized wraps the single instance so that access to its values from several threads
        ''' is serialized; callers reach it only through Default.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Becomes True once the Shutdown handler is added, and is tested both outside and inside the
    ''' lock.
    ''' </summary>
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    ''' <summary>
    ''' Called at application shutdown, this saves only when SaveMySettingsOnExit is on; otherwise
    ''' changed values are not written out.
    ''' </summary>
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
               ' Double-checked test: the outer check skips the lock once the handler exists. The
               ' inner check stops a thread that waited on the lock from adding the handler a
               ' second time, which would save twice.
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
        ''' The indexer finds the value by this key; when configuration has no entry, the
        ''' DefaultSettingValue above is returned.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Integrated Security=True")>  _
        Public ReadOnly Property CYNOTRAConnectionString() As String
            Get
                Return CType(Me("CYNOTRAConnectionString"),String)
            End Get
        End Property
        
        ''' <summary>
        ''' This uses the same lookup, keyed by TimeWatchConnectionStringAccess, so the key string
        ''' must match the setting's name exactly.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\TimeWatch.mdb;Persis"& _ 
            "t Security Info=True;Password=YOUR_PASSWORD")>  _
        Public ReadOnly Property TimeWatchConnectionStringAccess() As String
            Get
                Return CType(Me("TimeWatchConnectionStringAccess"),String)
            End Get
        End Property
    End Class
End Namespace
