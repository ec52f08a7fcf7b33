Namespace My

    'メモ: このファイルは自動生成されました。直接変更しないでください。変更を行うには、
    ' プロジェクト デザイナー ([プロパティ] に移動するか、ソリューション エクスプローラーでプロジェクト ノードを
    ' ダブルクリックします) を使用し、[アプリケーション] タブで変更を行ってください。
    '
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.MenuSelection
        End Sub
    End Class
End Namespace
