Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_画像_入力フォルダ() As String
            Get
                Return CType(Me("変数_画像_入力フォルダ"),String)
            End Get
            Set
                Me("変数_画像_入力フォルダ") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_画像_保存先フォルダ() As String
            Get
                Return CType(Me("変数_画像_保存先フォルダ"),String)
            End Get
            Set
                Me("変数_画像_保存先フォルダ") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property 変数_画像_日付形式() As Integer
            Get
                Return CType(Me("変数_画像_日付形式"),Integer)
            End Get
            Set
                Me("変数_画像_日付形式") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("JPG")>  _
        Public Property 変数_画像拡張子_01() As String
            Get
                Return CType(Me("変数_画像拡張子_01"),String)
            End Get
            Set
                Me("変数_画像拡張子_01") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("JPEG")>  _
        Public Property 変数_画像拡張子_02() As String
            Get
                Return CType(Me("変数_画像拡張子_02"),String)
            End Get
            Set
                Me("変数_画像拡張子_02") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PNG")>  _
        Public Property 変数_画像拡張子_03() As String
            Get
                Return CType(Me("変数_画像拡張子_03"),String)
            End Get
            Set
                Me("変数_画像拡張子_03") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BMP")>  _
        Public Property 変数_画像拡張子_04() As String
            Get
                Return CType(Me("変数_画像拡張子_04"),String)
            End Get
            Set
                Me("変数_画像拡張子_04") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_画像拡張子_05() As String
            Get
                Return CType(Me("変数_画像拡張子_05"),String)
            End Get
            Set
                Me("変数_画像拡張子_05") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_画像拡張子_06() As String
            Get
                Return CType(Me("変数_画像拡張子_06"),String)
            End Get
            Set
                Me("変数_画像拡張子_06") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_画像拡張子_07() As String
            Get
                Return CType(Me("変数_画像拡張子_07"),String)
            End Get
            Set
                Me("変数_画像拡張子_07") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_画像拡張子_08() As String
            Get
                Return CType(Me("変数_画像拡張子_08"),String)
            End Get
            Set
                Me("変数_画像拡張子_08") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_画像拡張子_09() As String
            Get
                Return CType(Me("変数_画像拡張子_09"),String)
            End Get
            Set
                Me("変数_画像拡張子_09") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_動画_入力フォルダ() As String
            Get
                Return CType(Me("変数_動画_入力フォルダ"),String)
            End Get
            Set
                Me("変数_動画_入力フォルダ") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_動画_保存先フォルダ() As String
            Get
                Return CType(Me("変数_動画_保存先フォルダ"),String)
            End Get
            Set
                Me("変数_動画_保存先フォルダ") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MP4")>  _
        Public Property 変数_動画拡張子_01() As String
            Get
                Return CType(Me("変数_動画拡張子_01"),String)
            End Get
            Set
                Me("変数_動画拡張子_01") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WMV")>  _
        Public Property 変数_動画拡張子_02() As String
            Get
                Return CType(Me("変数_動画拡張子_02"),String)
            End Get
            Set
                Me("変数_動画拡張子_02") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("AVI")>  _
        Public Property 変数_動画拡張子_03() As String
            Get
                Return CType(Me("変数_動画拡張子_03"),String)
            End Get
            Set
                Me("変数_動画拡張子_03") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MOV")>  _
        Public Property 変数_動画拡張子_04() As String
            Get
                Return CType(Me("変数_動画拡張子_04"),String)
            End Get
            Set
                Me("変数_動画拡張子_04") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_動画拡張子_05() As String
            Get
                Return CType(Me("変数_動画拡張子_05"),String)
            End Get
            Set
                Me("変数_動画拡張子_05") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_動画拡張子_06() As String
            Get
                Return CType(Me("変数_動画拡張子_06"),String)
            End Get
            Set
                Me("変数_動画拡張子_06") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_動画拡張子_07() As String
            Get
                Return CType(Me("変数_動画拡張子_07"),String)
            End Get
            Set
                Me("変数_動画拡張子_07") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_動画拡張子_08() As String
            Get
                Return CType(Me("変数_動画拡張子_08"),String)
            End Get
            Set
                Me("変数_動画拡張子_08") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property 変数_動画拡張子_09() As String
            Get
                Return CType(Me("変数_動画拡張子_09"),String)
            End Get
            Set
                Me("変数_動画拡張子_09") = value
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
        Friend ReadOnly Property Settings() As Global.NAME_ファイル仕分くん.My.MySettings
            Get
                Return Global.NAME_ファイル仕分くん.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
