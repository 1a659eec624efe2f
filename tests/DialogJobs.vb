<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' The four jobs of a part's dialog, worked as a user works them: on the part's own DialogKonf, its
''' My.Settings and, for OK, its own Main. All forms stay on the one test thread.
''' </summary>
Public MustInherit Class DialogJobs

    ''' <summary>
    ''' The part's dialog form type: Open creates it by reflection, and the OK test runs the entry
    ''' point of the assembly that holds it.
    ''' </summary>
    Protected MustOverride ReadOnly Property Dialog As Type
    Protected MustOverride ReadOnly Property Settings As ApplicationSettingsBase

    ''' <summary>
    ''' Read once for the class; the tests that assert NotEmpty fail on a machine with no serial
    ''' port, and the list check expects the dialog to keep GetPortNames order.
    ''' </summary>
    Private Shared ReadOnly Ports As String() = IO.Ports.SerialPort.GetPortNames()

    <Fact>
    Sub StartListsThePortsAndShowsWhatIsStored()
        Assert.NotEmpty(Ports)
        ' The stored values should come back as RadioButton2 and RadioButton8 checked; Contains
        ' leaves the other groups free.
        Store("stg_BaudRate", 4800, "stg_kommunikation", "DISKONTINUIERLICH", "stg_ComPort", Ports(0))
        Using f = Open()
            Dim list As ComboBox = Find(f, "CbbSerialPorts")
            Assert.Equal(Ports, list.Items.Cast(Of String)())
            Assert.Equal(Ports(0), list.SelectedItem)
            Assert.Contains("RadioButton2", Checked(f))
            Assert.Contains("RadioButton8", Checked(f))
        End Using
    End Sub

    <Fact>
    Sub OkStoresTheChoiceEndsTheProgramAndTheNextStartShowsIt()
        Assert.NotEmpty(Ports)
        ' An empty stored port means the final check for Ports(0) only passes if OK saved the
        ' choice.
        Store("stg_BaudRate", 9600, "stg_kommunikation", "kontinuierlich", "stg_ComPort", "")
        Dim program As Form = Nothing
        ' Scheduled before the entry point blocks, so the clicks run from inside the program's own
        ' message loop; Last takes the newest form of the dialog type.
        Later(Sub()
                  program = Application.OpenForms.Cast(Of Form)().Last(Function(o) o.GetType() Is Dialog)
                  Find(program, "CbbSerialPorts").SelectedItem = Ports(0)
                  Find(program, "RadioButton1").Checked = True
                  Find(program, "RadioButton5").Checked = True
                  Find(program, "RadioButton8").Checked = True
                  Find(program, "OK_Button").PerformClick()
              End Sub)
        ' Main gets an empty argument array and returns only when the program ends, so the asserts
        ' below see the finished run.
        Dialog.Assembly.EntryPoint.Invoke(Nothing, {New String() {}})

        Assert.Equal(DialogResult.OK, program.DialogResult)
        ' Reload drops in-memory values, so the next Open shows only what was saved to disk.
        Settings.Reload()
        Using f = Open()
            Assert.Equal({"RadioButton1", "RadioButton5", "RadioButton8"}, Checked(f))
            Assert.Equal(Ports(0), Find(f, "CbbSerialPorts").SelectedItem)
        End Using
    End Sub

    <Fact>
    Sub OkWithoutPortWarnsAndStaysOpen()
        Store("stg_BaudRate", 4800, "stg_ComPort", "")
        Using f = Open()
            Dim warning As String = Nothing
            Later(Sub()
                      ' Any form other than f is taken as the message box the click raises;
                      ' closing it lets the click handler return.
                      Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o IsNot f)
                      If box IsNot Nothing Then warning = box.Text : box.Close()
                  End Sub)
            Find(f, "RadioButton1").Checked = True
            Find(f, "OK_Button").PerformClick()

            Assert.Equal("Missing data", warning, ignoreCase:=True)
            Assert.True(f.Visible)
            Assert.Equal(DialogResult.None, f.DialogResult)
            ' An unchanged setting shows the failed OK saved nothing.
            Assert.Equal(4800, Settings("stg_BaudRate"))
        End Using
    End Sub

    <Fact>
    Sub CancelClosesAndStoresNothing()
        Store("stg_BaudRate", 4800)
        Using f = Open()
            Find(f, "RadioButton1").Checked = True
            Find(f, "Cancel_Button").PerformClick()

            Assert.Equal(DialogResult.Cancel, f.DialogResult)
            Assert.False(f.Visible)
            Assert.Equal(4800, Settings("stg_BaudRate"))
        End Using
    End Sub

    ''' <summary>Stores name/value pairs as a former run would have left them.</summary>
    Protected Sub Store(ParamArray pairs() As Object)
        ' Pairs are name then value, e.g. Store("a", 1, "b", 2) sets a=1 and b=2 and saves once;
        ' an odd count fails on i + 1.
        For i = 0 To pairs.Length - 1 Step 2
            Settings(pairs(i)) = pairs(i + 1)
        Next
        Settings.Save()
    End Sub

    ''' <summary>Opens the dialog as a start of the program does.</summary>
    Protected Function Open() As Form
        ' Needs a public parameterless constructor; Show is modeless, so the test goes on while
        ' the form stays open.
        Open = Activator.CreateInstance(Dialog)
        Open.Show()
    End Function

    Protected Shared Function Find(f As Form, name As String) As Object
        ' Searches nested controls and takes the first match; no match throws.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Only radio buttons directly inside group boxes on the form count, sorted by name so arrays
    ''' compare in a fixed order.
    ''' </summary>
    Protected Shared Function Checked(f As Form) As String()
        Return (From g In f.Controls.OfType(Of GroupBox)() From r In g.Controls.OfType(Of RadioButton)()
                Where r.Checked Select r.Name Order By Name).ToArray()
    End Function

    ''' <summary>Runs act from the message loop of what the test calls next (a MsgBox, or a program).</summary>
    Private Shared Sub Later(act As Action)
        ' A Windows Forms timer ticks only while a message loop runs on this thread.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Disposed before act, so act runs once even if it opens its own
                               ' loop.
                               t.Dispose()
                               act()
                           End Sub
        t.Start()
    End Sub

End Class

''' <summary>Parts that store data bits beside the parity, and show the parity by them.</summary>
Public MustInherit Class DataBitDialogJobs
    Inherits DialogJobs

    ''' <summary>
    ''' Setting key for parity; one part overrides it with a different spelling.
    ''' </summary>
    Protected Overridable ReadOnly Property Parity As String = "stg_parität"

    <Theory>
    <InlineData(7, "odd", "RadioButton4")>
    <InlineData(7, "none", "RadioButton5")>
    <InlineData(8, "odd", "RadioButton6")>
    Sub StartShowsTheParityByTheStoredDataBits(bits As Integer, stored As String, shown As String)
        ' Bits and parity together pick the button, e.g. 7 with odd shows RadioButton4, 8 with odd
        ' RadioButton6.
        Store("stg_DatenBit", bits, Parity, stored)
        Using f = Open()
            Assert.Contains(shown, Checked(f))
        End Using
    End Sub

End Class
