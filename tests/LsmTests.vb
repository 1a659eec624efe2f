''' <summary>
''' Runs every shared dialog job and data-bit parity case on the LSM part's dialog and settings.
''' </summary>
Public Class LsmTests
    Inherits DataBitDialogJobs

    Protected Overrides ReadOnly Property Dialog As Type = GetType(Waage_MITEZA_LSM.DialogKonf)
    Protected Overrides ReadOnly Property Settings As ApplicationSettingsBase = Waage_MITEZA_LSM.My.MySettings.Default

End Class
