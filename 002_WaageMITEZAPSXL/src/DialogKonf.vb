' Dialog for the serial-port settings. On load it fills the port list and sets the radio buttons
' from My.Settings. OK checks that a port is chosen, then writes baud rate, data bits with parity,
' communication mode and port back to My.Settings. Cancel closes without writing anything. Text
' comparison makes the string cases below ignore letter case.
Option Compare Text

Public Class DialogKonf


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Stops before any setting is written, so an empty choice leaves the stored configuration
        ' unchanged.
        If CbbSerialPorts.SelectedItem = "" Or IsNothing(CbbSerialPorts.SelectedItem) Then
            MsgBox("Please choose a serial interface!", MsgBoxStyle.Exclamation, "Missing Data")
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK

        ' Any state other than the first two buttons stores 9600.
        If RadioButton1.Checked = True Then
            My.Settings.stg_BaudRate = 2400
        ElseIf RadioButton2.Checked = True Then
            My.Settings.stg_BaudRate = 4800
        Else
            My.Settings.stg_BaudRate = 9600
        End If

        ' Parity is tied to data bits: 7 goes with odd or even, and 8 always goes with none.
        If RadioButton4.Checked = True Then
            My.Settings.stg_DatenBit = 7
            My.Settings.stg_Parität = "odd"
        ElseIf RadioButton5.Checked = True Then
            My.Settings.stg_DatenBit = 7
            My.Settings.stg_Parität = "even"
        Else
            My.Settings.stg_DatenBit = 8
            My.Settings.stg_Parität = "none"
        End If

        If RadioButton8.Checked = True Then
            My.Settings.stg_kommunikation = "diskontinuierlich"
        Else
            My.Settings.stg_kommunikation = "kontinuierlich"
        End If


        My.Settings.stg_ComPort = CbbSerialPorts.SelectedItem


        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogKonf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Filled only while empty, so reopening the same dialog instance adds no duplicate ports.
        If CbbSerialPorts.Items.Count = 0 Then
            For i As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                CbbSerialPorts.Items.Add(My.Computer.Ports.SerialPortNames(i))
            Next i
        End If

        ' An unlisted stored rate, such as 19200, shows the 9600 button.
        Select Case My.Settings.stg_BaudRate
            Case 2400
                RadioButton1.Checked = True
            Case 4800
                RadioButton2.Checked = True
            Case Else
                RadioButton3.Checked = True
        End Select

        Select Case My.Settings.stg_kommunikation
            Case "diskontinuierlich"
                RadioButton8.Checked = True
            Case Else
                RadioButton9.Checked = True
        End Select


        ' For 7 data bits, any parity other than "odd" selects the even button.
        Select Case My.Settings.stg_DatenBit
            Case 7
                Select Case My.Settings.stg_Parität
                    Case "odd"
                        RadioButton4.Checked = True
                    Case Else
                        RadioButton5.Checked = True
                End Select
            Case Else
                RadioButton6.Checked = True
        End Select

        ' Runs after the list is filled so the stored port can match an entry.
        CbbSerialPorts.SelectedItem = My.Settings.stg_ComPort

    End Sub

End Class
