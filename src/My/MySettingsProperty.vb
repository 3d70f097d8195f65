' My.Settings: the accessor that Visual Basic's project system writes beside MySettings.Designer.vb. With
' MyType WindowsFormsWithCustomSubMain the compiler supplies My.Application, My.Computer and My.Forms, not this.
Option Strict On
Option Explicit On

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.ralrito.My.MySettings
            Get
                Return Global.ralrito.My.MySettings.Default
            End Get
        End Property
    End Module

    Partial Friend NotInheritable Class MySettings
        ' Mono's settings provider writes a setting that was not changed since loading as an empty value, so
        ' after one Save the String setting JuminCheck would read back "" (CBool("") throws). Marking every
        ' value as set before saving makes each one written with its current value.
        Private Sub WriteAllOnSave(sender As Object, e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
