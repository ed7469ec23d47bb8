Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "Salvamento automático de My.Settings"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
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

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property AbreFechaChars() As Boolean
            Get
                Return CType(Me("AbreFechaChars"), Boolean)
            End Get
            Set
                Me("AbreFechaChars") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AbrirTagHTML() As Boolean
            Get
                Return CType(Me("AbrirTagHTML"), Boolean)
            End Get
            Set
                Me("AbrirTagHTML") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property BreakLine() As Boolean
            Get
                Return CType(Me("BreakLine"), Boolean)
            End Get
            Set
                Me("BreakLine") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property CheckHistIniciar() As Boolean
            Get
                Return CType(Me("CheckHistIniciar"), Boolean)
            End Get
            Set
                Me("CheckHistIniciar") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ComandoMaiusculo() As Boolean
            Get
                Return CType(Me("ComandoMaiusculo"), Boolean)
            End Get
            Set
                Me("ComandoMaiusculo") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ConvImgExcluir() As Boolean
            Get
                Return CType(Me("ConvImgExcluir"), Boolean)
            End Get
            Set
                Me("ConvImgExcluir") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property ConvImgRelat() As Boolean
            Get
                Return CType(Me("ConvImgRelat"), Boolean)
            End Get
            Set
                Me("ConvImgRelat") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DarkMode() As Boolean
            Get
                Return CType(Me("DarkMode"), Boolean)
            End Get
            Set
                Me("DarkMode") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property ImgAlt() As Boolean
            Get
                Return CType(Me("ImgAlt"), Boolean)
            End Get
            Set
                Me("ImgAlt") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property LoadLazy() As Boolean
            Get
                Return CType(Me("LoadLazy"), Boolean)
            End Get
            Set
                Me("LoadLazy") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property ManterAberto() As Boolean
            Get
                Return CType(Me("ManterAberto"), Boolean)
            End Get
            Set
                Me("ManterAberto") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property NaoAbrirDoc() As Boolean
            Get
                Return CType(Me("NaoAbrirDoc"), Boolean)
            End Get
            Set
                Me("NaoAbrirDoc") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property NaoNotifBak() As Boolean
            Get
                Return CType(Me("NaoNotifBak"), Boolean)
            End Get
            Set
                Me("NaoNotifBak") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property ReabrirProj() As Boolean
            Get
                Return CType(Me("ReabrirProj"), Boolean)
            End Get
            Set
                Me("ReabrirProj") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SempreExpandirPath() As Boolean
            Get
                Return CType(Me("SempreExpandirPath"), Boolean)
            End Get
            Set
                Me("SempreExpandirPath") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TabCharTab() As Boolean
            Get
                Return CType(Me("TabCharTab"), Boolean)
            End Get
            Set
                Me("TabCharTab") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TagsFull() As Boolean
            Get
                Return CType(Me("TagsFull"), Boolean)
            End Get
            Set
                Me("TagsFull") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TemUpdate() As Boolean
            Get
                Return CType(Me("TemUpdate"), Boolean)
            End Get
            Set
                Me("TemUpdate") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property TocarSom() As Boolean
            Get
                Return CType(Me("TocarSom"), Boolean)
            End Get
            Set
                Me("TocarSom") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property WebResFullHeight() As Boolean
            Get
                Return CType(Me("WebResFullHeight"), Boolean)
            End Get
            Set
                Me("WebResFullHeight") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property WelcomeTela() As Boolean
            Get
                Return CType(Me("WelcomeTela"), Boolean)
            End Get
            Set
                Me("WelcomeTela") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public Property AutoBackup() As Integer
            Get
                Return CType(Me("AutoBackup"), Integer)
            End Get
            Set
                Me("AutoBackup") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public Property AutoBackupDel() As Integer
            Get
                Return CType(Me("AutoBackupDel"), Integer)
            End Get
            Set
                Me("AutoBackupDel") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property ComandosOpenExt() As Integer
            Get
                Return CType(Me("ComandosOpenExt"), Integer)
            End Get
            Set
                Me("ComandosOpenExt") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property ComandosOpenExtImg() As Integer
            Get
                Return CType(Me("ComandosOpenExtImg"), Integer)
            End Get
            Set
                Me("ComandosOpenExtImg") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("80")>
        Public Property ConvImgQualidade() As Integer
            Get
                Return CType(Me("ConvImgQualidade"), Integer)
            End Get
            Set
                Me("ConvImgQualidade") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property IconeBarra() As Integer
            Get
                Return CType(Me("IconeBarra"), Integer)
            End Get
            Set
                Me("IconeBarra") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property ImgWidthHeight() As Integer
            Get
                Return CType(Me("ImgWidthHeight"), Integer)
            End Get
            Set
                Me("ImgWidthHeight") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property OpenExt() As Integer
            Get
                Return CType(Me("OpenExt"), Integer)
            End Get
            Set
                Me("OpenExt") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property SaveExt() As Integer
            Get
                Return CType(Me("SaveExt"), Integer)
            End Get
            Set
                Me("SaveExt") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("4")>
        Public Property TabSize() As Integer
            Get
                Return CType(Me("TabSize"), Integer)
            End Get
            Set
                Me("TabSize") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ComandosOpenPath() As String
            Get
                Return CType(Me("ComandosOpenPath"), String)
            End Get
            Set
                Me("ComandosOpenPath") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ComandosOpenPathImg() As String
            Get
                Return CType(Me("ComandosOpenPathImg"), String)
            End Get
            Set
                Me("ComandosOpenPathImg") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("webp")>
        Public Property ConvImgFormato() As String
            Get
                Return CType(Me("ConvImgFormato"), String)
            End Get
            Set
                Me("ConvImgFormato") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CustomCores() As String
            Get
                Return CType(Me("CustomCores"), String)
            End Get
            Set
                Me("CustomCores") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property OpenPath() As String
            Get
                Return CType(Me("OpenPath"), String)
            End Get
            Set
                Me("OpenPath") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SavePath() As String
            Get
                Return CType(Me("SavePath"), String)
            End Get
            Set
                Me("SavePath") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UltimoProjeto() As String
            Get
                Return CType(Me("UltimoProjeto"), String)
            End Get
            Set
                Me("UltimoProjeto") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("DejaVu Sans Mono, 11pt")>
        Public Property Fonte() As Global.System.Drawing.Font
            Get
                Return CType(Me("Fonte"), Global.System.Drawing.Font)
            End Get
            Set
                Me("Fonte") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>
        Public Property FonteColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("FonteColor"), Global.System.Drawing.Color)
            End Get
            Set
                Me("FonteColor") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")>
        Public Property Historico() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Historico"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("Historico") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")>
        Public Property ManterAbertoLista() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ManterAbertoLista"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ManterAbertoLista") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")>
        Public Property Procurar() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Procurar"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("Procurar") = Value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.PrivoBex.My.MySettings
            Get
                Return Global.PrivoBex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
