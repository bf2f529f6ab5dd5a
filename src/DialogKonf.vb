' Lets the user pick a serial port, baud rate and communication mode for My.Settings. On open the
' dialog fills the port list and shows the stored values. Pressing OK checks that a port is chosen
' and only then writes all three settings. Cancel closes without writing anything. Option Compare
' Text makes string comparisons here case-insensitive, including the "diskontinuierlich" Select
' Case.
Option Compare Text

Public Class DialogKonf

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' If no port is chosen, the dialog stays open and no setting is written.
        If CbbSerialPorts.SelectedItem = "" Or IsNothing(CbbSerialPorts.SelectedItem) = True Then
            MsgBox("Bitte wählen Sie einen seriellen Anschluß aus!", MsgBoxStyle.Exclamation, "Fehlende Angabe")
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        If Me.RadioButton1.Checked = True Then
            My.Settings.stg_BaudRate = 2400
        ElseIf Me.RadioButton2.Checked = True Then
            My.Settings.stg_BaudRate = 4800
        Else
            ' Any choice other than the first two buttons is saved as 9600.
            My.Settings.stg_BaudRate = 9600
        End If


        If Me.RadioButton8.Checked = True Then
            My.Settings.stg_kommunikation = "diskontinuierlich"
        Else
            My.Settings.stg_kommunikation = "kontinuierlich"
        End If

        My.Settings.stg_ComPort = CStr(CbbSerialPorts.SelectedItem)
        Me.Close()


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Settings are left as they were when loading.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub DialogKonf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The ports are listed only once per form instance, so showing the same instance again
        ' does not add duplicate entries.
        If CbbSerialPorts.Items.Count = 0 Then
            Dim i As Integer
            For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                CbbSerialPorts.Items.Add(My.Computer.Ports.SerialPortNames(i))
            Next
        End If


        Select Case My.Settings.stg_BaudRate
            Case 2400
                Me.RadioButton1.Checked = True
            Case 4800
                Me.RadioButton2.Checked = True
            ' Any stored rate other than 2400 or 4800, such as 19200, selects the 9600 button.
            Case Else
                Me.RadioButton3.Checked = True
        End Select

        Select Case My.Settings.stg_kommunikation
            Case "diskontinuierlich"
                Me.RadioButton8.Checked = True
            ' Any stored mode other than "diskontinuierlich" selects the continuous button.
            Case Else
                Me.RadioButton9.Checked = True
        End Select
        CbbSerialPorts.SelectedItem = My.Settings.stg_ComPort

    End Sub

End Class
