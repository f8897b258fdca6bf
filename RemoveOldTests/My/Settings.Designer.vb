Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoRemove() As Boolean
            Get
                Return CType(Me("AutoRemove"),Boolean)
            End Get
            Set
                Me("AutoRemove") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property AutoRemoveDayCount() As Integer
            Get
                Return CType(Me("AutoRemoveDayCount"),Integer)
            End Get
            Set
                Me("AutoRemoveDayCount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RememberSettings() As Boolean
            Get
                Return CType(Me("RememberSettings"),Boolean)
            End Get
            Set
                Me("RememberSettings") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RememberDates() As Boolean
            Get
                Return CType(Me("RememberDates"),Boolean)
            End Get
            Set
                Me("RememberDates") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RememberSubjects() As Boolean
            Get
                Return CType(Me("RememberSubjects"),Boolean)
            End Get
            Set
                Me("RememberSubjects") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RememberNotes() As Boolean
            Get
                Return CType(Me("RememberNotes"),Boolean)
            End Get
            Set
                Me("RememberNotes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AddToEdit() As Boolean
            Get
                Return CType(Me("AddToEdit"),Boolean)
            End Get
            Set
                Me("AddToEdit") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CreateBackup() As Boolean
            Get
                Return CType(Me("CreateBackup"),Boolean)
            End Get
            Set
                Me("CreateBackup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AskCreateBackup() As Boolean
            Get
                Return CType(Me("AskCreateBackup"),Boolean)
            End Get
            Set
                Me("AskCreateBackup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RememberSelected() As Boolean
            Get
                Return CType(Me("RememberSelected"),Boolean)
            End Get
            Set
                Me("RememberSelected") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property DatesOption() As Byte
            Get
                Return CType(Me("DatesOption"),Byte)
            End Get
            Set
                Me("DatesOption") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property SubjectsOption() As Byte
            Get
                Return CType(Me("SubjectsOption"),Byte)
            End Get
            Set
                Me("SubjectsOption") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property NotesOption() As Byte
            Get
                Return CType(Me("NotesOption"),Byte)
            End Get
            Set
                Me("NotesOption") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01")>  _
        Public Property DatesCustomValue() As Date
            Get
                Return CType(Me("DatesCustomValue"),Date)
            End Get
            Set
                Me("DatesCustomValue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SubjectsCustomValue() As String
            Get
                Return CType(Me("SubjectsCustomValue"),String)
            End Get
            Set
                Me("SubjectsCustomValue") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SubjectsCustomCaseSensitive() As Boolean
            Get
                Return CType(Me("SubjectsCustomCaseSensitive"),Boolean)
            End Get
            Set
                Me("SubjectsCustomCaseSensitive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property NotesCustomValue() As Integer
            Get
                Return CType(Me("NotesCustomValue"),Integer)
            End Get
            Set
                Me("NotesCustomValue") = value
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
        Friend ReadOnly Property Settings() As Global.RemoveOldTests.My.MySettings
            Get
                Return Global.RemoveOldTests.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
