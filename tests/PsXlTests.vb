''' <summary>
''' Runs the same jobs and parity cases on the PS_XL part, whose parity setting key begins with a
''' capital P.
''' </summary>
Public Class PsXlTests
    Inherits DataBitDialogJobs

    Protected Overrides ReadOnly Property Dialog As Type = GetType(Waage_MITEZA_PS_XL.DialogKonf)
    Protected Overrides ReadOnly Property Settings As ApplicationSettingsBase = Waage_MITEZA_PS_XL.My.MySettings.Default
    Protected Overrides ReadOnly Property Parity As String = "stg_Parität"

End Class
