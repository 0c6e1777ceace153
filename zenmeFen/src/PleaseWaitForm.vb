''' <summary>
''' Shown as the default instance while MainForm.SafeSettingReload sends the stored menu settings;
''' MainForm sets ReloadingLabel and ProgressBar1.
''' </summary>
Public Class PleaseWaitForm

End Class
