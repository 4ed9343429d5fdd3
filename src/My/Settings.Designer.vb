Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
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
        Public Property TeamLogo() As String
            Get
                Return CType(Me("TeamLogo"),String)
            End Get
            Set
                Me("TeamLogo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MaxBoutsPerMeet() As Double
            Get
                Return CType(Me("MaxBoutsPerMeet"),Double)
            End Get
            Set
                Me("MaxBoutsPerMeet") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property AgeDiff() As Short
            Get
                Return CType(Me("AgeDiff"),Short)
            End Get
            Set
                Me("AgeDiff") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property BoutOverlap() As Short
            Get
                Return CType(Me("BoutOverlap"),Short)
            End Get
            Set
                Me("BoutOverlap") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15")>  _
        Public Property WeightVal() As Double
            Get
                Return CType(Me("WeightVal"),Double)
            End Get
            Set
                Me("WeightVal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("7")>  _
        Public Property AgeVal() As Double
            Get
                Return CType(Me("AgeVal"),Double)
            End Get
            Set
                Me("AgeVal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3.5")>  _
        Public Property ExpVal() As Double
            Get
                Return CType(Me("ExpVal"),Double)
            End Get
            Set
                Me("ExpVal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6")>  _
        Public Property SkillVal() As Double
            Get
                Return CType(Me("SkillVal"),Double)
            End Get
            Set
                Me("SkillVal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HomeTeamFileName() As String
            Get
                Return CType(Me("HomeTeamFileName"),String)
            End Get
            Set
                Me("HomeTeamFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HomeTeamName() As String
            Get
                Return CType(Me("HomeTeamName"),String)
            End Get
            Set
                Me("HomeTeamName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HomeTeamSymbol() As String
            Get
                Return CType(Me("HomeTeamSymbol"),String)
            End Get
            Set
                Me("HomeTeamSymbol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("RoyalBlue")>  _
        Public Property HomeTeamColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HomeTeamColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HomeTeamColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mat_color() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("mat_color"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("mat_color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mat_minExp() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("mat_minExp"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("mat_minExp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mat_maxExp() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("mat_maxExp"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("mat_maxExp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mat_minAge() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("mat_minAge"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("mat_minAge") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mat_maxAge() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("mat_maxAge"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("mat_maxAge") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property MeetParams_MinBouts() As Integer
            Get
                Return CType(Me("MeetParams_MinBouts"),Integer)
            End Get
            Set
                Me("MeetParams_MinBouts") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property MeetParams_NumMats() As Integer
            Get
                Return CType(Me("MeetParams_NumMats"),Integer)
            End Get
            Set
                Me("MeetParams_NumMats") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MeetParams_SameTeam() As Boolean
            Get
                Return CType(Me("MeetParams_SameTeam"),Boolean)
            End Get
            Set
                Me("MeetParams_SameTeam") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property MeetParams_AutoPair() As Boolean
            Get
                Return CType(Me("MeetParams_AutoPair"),Boolean)
            End Get
            Set
                Me("MeetParams_AutoPair") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastMatchName() As String
            Get
                Return CType(Me("LastMatchName"),String)
            End Get
            Set
                Me("LastMatchName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OutputDir() As String
            Get
                Return CType(Me("OutputDir"),String)
            End Get
            Set
                Me("OutputDir") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property EditRosterPos() As Global.System.Drawing.Point
            Get
                Return CType(Me("EditRosterPos"),Global.System.Drawing.Point)
            End Get
            Set
                Me("EditRosterPos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property EditRosterSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("EditRosterSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("EditRosterSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property MatchupPos() As Global.System.Drawing.Size
            Get
                Return CType(Me("MatchupPos"),Global.System.Drawing.Size)
            End Get
            Set
                Me("MatchupPos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property MatchupSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("MatchupSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("MatchupSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property HomeTeamMatRule() As Boolean
            Get
                Return CType(Me("HomeTeamMatRule"),Boolean)
            End Get
            Set
                Me("HomeTeamMatRule") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UseDoubleBuffering() As Boolean
            Get
                Return CType(Me("UseDoubleBuffering"),Boolean)
            End Get
            Set
                Me("UseDoubleBuffering") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PairingsXslFileName() As String
            Get
                Return CType(Me("PairingsXslFileName"),String)
            End Get
            Set
                Me("PairingsXslFileName") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Pairings.My.MySettings
            Get
                Return Global.Pairings.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
