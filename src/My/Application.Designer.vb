Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        ''' <summary>
        ''' Form2 (login) starts the program; a form's name as first argument starts that form instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Dim byName = If(Me.CommandLineArgs.Count > 0, My.Forms.GetType().GetProperty(Me.CommandLineArgs(0)), Nothing)
            Me.MainForm = If(byName Is Nothing, Global.Downloader.Form2, CType(byName.GetValue(My.Forms, Nothing), Global.System.Windows.Forms.Form))
        End Sub
    End Class
End Namespace
