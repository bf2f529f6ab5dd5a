Imports System.Windows.Forms
Imports Waage_MITEZA_RS
Imports Xunit
Imports Program = Waage_MITEZA_RS.My

''' <summary>
''' Tests for the DialogKonf settings dialog. Each test runs on the shared UI thread, drives the
''' dialog through timer callbacks queued with Later, and then checks what reached My.Settings.
''' </summary>
Public Class DialogKonfTests
    ''' <summary>
    ''' These are radio button captions in GroupBox3. The cases below expect this one to be stored
    ''' as "diskontinuierlich" and Permanent as "kontinuierlich".
    ''' </summary>
    Private Const NotPermanent = "Nicht Permanent (St oder Prnt)"
    Private Const Permanent = "Permanent (CO)"

    ''' <summary>
    ''' Index 0 throws when the machine has no serial port, so every test that calls this needs at
    ''' least one port present.
    ''' </summary>
    Private Shared Function Port() As String
        Return Program.Computer.Ports.SerialPortNames(0)
    End Function

    ''' <summary>
    ''' This only changes the in-memory settings. Nothing is persisted unless Save is called.
    ''' </summary>
    Private Shared Sub Preset(rate As Integer, mode As String, comPort As String)
        Program.Settings.stg_BaudRate = rate
        Program.Settings.stg_kommunikation = mode
        Program.Settings.stg_ComPort = comPort
    End Sub

    Private Shared Sub AssertSaved(rate As Integer, mode As String, comPort As String)
        Assert.Equal(rate, Program.Settings.stg_BaudRate)
        Assert.Equal(mode, Program.Settings.stg_kommunikation)
        Assert.Equal(comPort, Program.Settings.stg_ComPort)
    End Sub

    ''' <summary>
    ''' Choose uses Single, so it throws unless exactly one radio button carries the given caption.
    ''' Inside Later, that failure closes all windows and fails the test.
    ''' </summary>
    Private Shared Sub ChooseAndPress(dlg As DialogKonf, rate As String, mode As String, accept As Boolean)
        dlg.CbbSerialPorts.SelectedItem = Port()
        Choose(dlg.GroupBox1, rate)
        Choose(dlg.GroupBox3, mode)
        If accept Then dlg.AcceptButton.PerformClick() Else dlg.CancelButton.PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsTheDialogAndKeepsWhatWasAccepted()
        OnUiThread(
            Sub()
                ' Saving blank values first means the reload below can only find values that were
                ' written during this run.
                Preset(0, "", "")
                Program.Settings.Save()
                Later(Sub() ChooseAndPress(Application.OpenForms.OfType(Of DialogKonf)().Single(), "4800", NotPermanent, True))
                ' Application.Run blocks until the program exits, and the dialog is expected to be
                ' open by then. The shutdown handler is what saves the settings.
                Program.Application.Run(New String() {})
                ' Clearing memory before Reload proves the values came from the saved store, not
                ' from memory left over from the dialog.
                Preset(0, "", "")
                Program.Settings.Reload()
                AssertSaved(4800, "diskontinuierlich", Port())
            End Sub)
    End Sub

    <Fact>
    Public Sub ListsTheSerialPortsOncePerDialog()
        OnUiThread(
            Sub()
                Using dlg As New DialogKonf()
                    ' The dialog is shown twice so the check below catches the port list being
                    ' added again on the second showing.
                    For showing = 1 To 2
                        Later(Sub() dlg.CancelButton.PerformClick())
                        dlg.ShowDialog()
                    Next
                    Assert.Equal(Program.Computer.Ports.SerialPortNames, dlg.CbbSerialPorts.Items.Cast(Of String)())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The last case shows that unknown saved values fall back to 9600 and Permanent. "/dev/gone"
    ''' is not a listed port, so no port is selected.
    ''' </summary>
    <Theory>
    <InlineData(2400, "diskontinuierlich", True, "2400", NotPermanent)>
    <InlineData(4800, "kontinuierlich", False, "4800", Permanent)>
    <InlineData(0, "", False, "9600", Permanent)>
    Public Sub ShowsTheSavedSettings(rate As Integer, mode As String, portPresent As Boolean, rateShown As String, modeShown As String)
        OnUiThread(
            Sub()
                Preset(rate, mode, If(portPresent, Port(), "/dev/gone"))
                Using dlg As New DialogKonf()
                    Later(Sub() dlg.CancelButton.PerformClick())
                    dlg.ShowDialog()
                    Assert.Equal(rateShown, Chosen(dlg.GroupBox1))
                    Assert.Equal(modeShown, Chosen(dlg.GroupBox3))
                    Assert.Equal(If(portPresent, Port(), Nothing), dlg.CbbSerialPorts.SelectedItem)
                End Using
            End Sub)
    End Sub

    <Theory>
    <InlineData("2400", NotPermanent, 2400, "diskontinuierlich")>
    <InlineData("4800", Permanent, 4800, "kontinuierlich")>
    <InlineData("9600", Permanent, 9600, "kontinuierlich")>
    Public Sub AcceptStoresTheChosenSettings(rateChosen As String, modeChosen As String, rate As Integer, mode As String)
        OnUiThread(
            Sub()
                ' The values 1 and "unset" are never what the dialog writes, so the assertion
                ' proves Accept overwrote them.
                Preset(1, "unset", "")
                Using dlg As New DialogKonf()
                    Later(Sub() ChooseAndPress(dlg, rateChosen, modeChosen, True))
                    Assert.Equal(DialogResult.OK, dlg.ShowDialog())
                End Using
                AssertSaved(rate, mode, Port())
            End Sub)
    End Sub

    <Fact>
    Public Sub AcceptWithoutPortWarnsAndStaysOpen()
        OnUiThread(
            Sub()
                Preset(1, "unset", "")
                Dim warning As String = Nothing
                Dim openAfterAccept = False
                Using dlg As New DialogKonf()
                    ' The outer callback runs once the dialog is up. It queues the inner callback
                    ' before clicking Accept, because PerformClick does not return until the
                    ' warning box is closed, and that box's message loop fires the inner timer.
                    Later(
                        Sub()
                            Later(
                                Sub()
                                    ' With the dialog open, the warning box is expected to be the
                                    ' only other open form.
                                    Dim box = Application.OpenForms.Cast(Of Form)().Single(Function(form) form IsNot dlg)
                                    warning = box.Text
                                    box.Close()
                                End Sub)
                            dlg.AcceptButton.PerformClick()
                            ' After the warning, the dialog must still be visible with no result.
                            ' Cancel then ends ShowDialog so the test can finish.
                            openAfterAccept = dlg.Visible AndAlso dlg.DialogResult = DialogResult.None
                            dlg.CancelButton.PerformClick()
                        End Sub)
                    dlg.ShowDialog()
                End Using
                Assert.Equal("Fehlende Angabe", warning)
                Assert.True(openAfterAccept)
                AssertSaved(1, "unset", "")
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelStoresNothing()
        OnUiThread(
            Sub()
                Preset(4800, "kontinuierlich", "")
                Using dlg As New DialogKonf()
                    Later(Sub() ChooseAndPress(dlg, "2400", NotPermanent, False))
                    ' Choices made before Cancel must leave every preset value unchanged.
                    Assert.Equal(DialogResult.Cancel, dlg.ShowDialog())
                End Using
                AssertSaved(4800, "kontinuierlich", "")
            End Sub)
    End Sub
End Class
