' Shows the stored serial-port settings in a dialog and writes the user's choices back to
' My.Settings when confirmed. On load, the port list is filled with the ports found now, and one
' radio button per group is checked to match the stored values. OK maps each group back to baud
' rate, data bits with parity, mode and port, while Cancel changes nothing.
Option Compare Text

Public Class DialogKonf

    ' OK button
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'save the settings
        If CbbSerialPorts.SelectedItem = "" Or IsNothing(CbbSerialPorts.SelectedItem) Then
            ' In VB, Nothing = "" is True, so an empty selection fails here and the dialog stays
            ' open.
            MsgBox("Please choose a serial interface!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Missing Data")
        Else
            ' The result is set before Close, so the caller sees OK rather than the default.
            Me.DialogResult = DialogResult.OK
            'baudrate
            If RadioButton1.Checked = True Then
                My.Settings.stg_BaudRate = 2400
            ElseIf RadioButton2.Checked = True Then
                My.Settings.stg_BaudRate = 4800
            Else
                ' Any state other than buttons 1 or 2 stores 9600.
                My.Settings.stg_BaudRate = 9600
            End If
            'datenbit and parity
            If RadioButton4.Checked = True Then
                My.Settings.stg_DatenBit = 7
                My.Settings.stg_parität = "odd"
            ElseIf RadioButton5.Checked = True Then
                My.Settings.stg_DatenBit = 7
                My.Settings.stg_parität = "even"
            Else
                My.Settings.stg_DatenBit = 8
                My.Settings.stg_parität = "none"
            End If
            'communcation
            If RadioButton8.Checked = True Then
                My.Settings.stg_kommunikation = "diskontinuierlich"
            Else
                ' Only RadioButton8 means discontinuous; any other state stores continuous.
                My.Settings.stg_kommunikation = "kontinuierlich"
            End If
            'serial ports
            My.Settings.stg_ComPort = CbbSerialPorts.SelectedItem
            Me.Close()
        End If
    End Sub

    ' Cancel button
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ' handle form load
    Private Sub DialogKonf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only ports present when the dialog opens are offered.
        For i As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1 Step 1
            CbbSerialPorts.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next i
        'baudrate
        Dim stg_BaudRate As Integer = My.Settings.stg_BaudRate

        If stg_BaudRate = 2400 Then
            RadioButton1.Checked = True
        ElseIf stg_BaudRate = 4800 Then
            RadioButton2.Checked = True
        Else
            ' A stored rate of, say, 19200 shows as 9600 and would be saved as 9600 on OK.
            RadioButton3.Checked = True
        End If

        'communcation
        If My.Settings.stg_kommunikation = "diskontinuierlich" Then
            RadioButton8.Checked = True
        Else
            RadioButton9.Checked = True
        End If

        'parity and datenbit
        If My.Settings.stg_DatenBit = 7 Then
            If My.Settings.stg_parität = "odd" Then
                RadioButton4.Checked = True
            Else
                ' With 7 data bits, any parity other than "odd" shows as even.
                RadioButton5.Checked = True
            End If
        Else
            ' Any data bit count other than 7 shows as 8 bits with no parity.
            RadioButton6.Checked = True
        End If

        'serial ports
        CbbSerialPorts.SelectedItem = My.Settings.stg_ComPort
    End Sub

End Class
