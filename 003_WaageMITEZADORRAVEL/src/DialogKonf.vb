' Lets the user choose a serial port, baud rate, parity and communication mode, loading the
' current choices from My.Settings when the dialog opens and writing them back on OK. Text
' comparison mode makes the string checks and Select Case matches below case-insensitive.
Option Compare Text

Public Class DialogKonf

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' An unselected box gives Nothing, so both forms of an empty choice stop here before any
        ' setting is changed.
        If CbbSerialPorts.SelectedItem = "" Or IsNothing(CbbSerialPorts.SelectedItem) = True Then
            MsgBox("Please choose a serial interface!", MsgBoxStyle.Exclamation, "Missing data")
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' serielle Parameter
        If RadioButton7.Checked = True Then
            My.Settings.stg_BaudRate = 1200
        ElseIf RadioButton1.Checked = True Then
            My.Settings.stg_BaudRate = 2400
        ElseIf RadioButton2.Checked = True Then
            My.Settings.stg_BaudRate = 4800
        Else
            ' Any button other than the first three gives 9600, matching the Case Else default on
            ' load, so an unknown stored rate also shows as 9600.
            My.Settings.stg_BaudRate = 9600
        End If

        If RadioButton4.Checked = True Then
            My.Settings.stg_parität = "odd"
        ElseIf RadioButton5.Checked = True Then
            My.Settings.stg_parität = "even"
        Else
            ' As with the baud rate, anything that is neither odd nor even is stored as "none".
            My.Settings.stg_parität = "none"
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
        ' Cancel writes no settings, so the stored values stay as they were.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogKonf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ctr As Integer 'Variablen deklarieren

        ' The list is built from the ports present each time the dialog opens.
        For ctr = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            CbbSerialPorts.Items.Add(My.Computer.Ports.SerialPortNames(ctr))
        Next

        'SerielleParameter einstellen
        Select Case My.Settings.stg_BaudRate
            Case 1200 : RadioButton7.Checked = True
            Case 2400 : RadioButton1.Checked = True
            Case 4800 : RadioButton2.Checked = True
            Case Else : RadioButton3.Checked = True
        End Select

        Select Case My.Settings.stg_kommunikation
            Case "diskontinuierlich" : RadioButton8.Checked = True
            Case Else : RadioButton9.Checked = True
        End Select

        Select Case My.Settings.stg_parität
            Case "even" : RadioButton5.Checked = True
            Case "odd" : RadioButton4.Checked = True
            Case Else : RadioButton6.Checked = True
        End Select

        ' If the stored port is no longer in the list, nothing is selected and OK will ask for a
        ' choice.
        CbbSerialPorts.SelectedItem = My.Settings.stg_ComPort
    End Sub

End Class
