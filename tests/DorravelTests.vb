''' <summary>
''' Runs the shared dialog jobs on the DORRAVEL part, and checks that a stored 1200 baud and a
''' parity of mark show as RadioButton7 and RadioButton6.
''' </summary>
Public Class DorravelTests
    Inherits DialogJobs

    Protected Overrides ReadOnly Property Dialog As Type = GetType(Waage_MITEZA_DORRAVEL.DialogKonf)
    Protected Overrides ReadOnly Property Settings As ApplicationSettingsBase = Waage_MITEZA_DORRAVEL.My.MySettings.Default

    <Fact>
    Sub StartShows1200BaudAndAnUnknownParityAsNone()
        Store("stg_BaudRate", 1200, "stg_parität", "mark")
        Using f = Open()
            Assert.Contains("RadioButton7", Checked(f))
            Assert.Contains("RadioButton6", Checked(f))
        End Using
    End Sub

End Class
