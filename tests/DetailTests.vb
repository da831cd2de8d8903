''' <summary>
''' Drives the Detail dialog as the start opens it: a unit read from stubs/ with Program.ReadDevice,
''' the Tag set to its web address, then shown. All tests stay in this class, so that Windows Forms
''' is never driven from two test threads at once.
''' </summary>
Public Class DetailTests
    ''' <summary>
    ''' The compiler fills SourceFile's optional argument with the path of this source file, so the
    ''' stubs and chrome folders are found beside the test sources rather than beside the built test
    ''' assembly.
    ''' </summary>
    Private Shared ReadOnly TestsFolder As String = IO.Path.GetDirectoryName(SourceFile())

    Private Shared Function SourceFile(<Runtime.CompilerServices.CallerFilePath> Optional path As String = "") As String
        Return path
    End Function

    ''' <summary>
    ''' Opens the stub unit, with extra key=value lines that replace its own.
    ''' </summary>
    Private Function Open(stub As String, ParamArray lines() As String) As Detail
        ' The stub's lines are written first and the extra lines after them. ReadDevice assigns
        ' each key in file order, so a later line for the same key overwrites the stub's value.
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(IO.Path.Combine(TestsFolder, "..", "stubs", stub)).Concat(lines))
        Dim dev As device = Program.ReadDevice(file)
        ' ReadDevice has already read every line into the device, so the temp file can go before
        ' the form is built.
        IO.File.Delete(file)
        Dim frm As New Detail(dev)
        frm.Tag = "http://" & dev.Ip
        ' Show keeps the dialog modeless, so the test goes on while the form is open. The caller's
        ' Using block disposes it.
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Controls(name) searches only the form's direct children by Name. The Object return lets
    ''' tests use late-bound Text, SelectedIndex, Enabled and Items without casts.
    ''' </summary>
    Private Function Find(frm As Form, name As String) As Object
        Return frm.Controls(name)
    End Function

    Private Sub Press(frm As Form, name As String)
        ' PerformClick raises the button's Click event as a user click would.
        CType(Find(frm, name), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Presses the button with this text in the next message box that opens.
    ''' </summary>
    Private Sub AnswerMessageBox(answer As String)
        ' Must be called before the press that opens the box. The timer's Tick is delivered by
        ' whatever message loop is running, so it can fire while the pressed handler is still
        ' blocked.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' ToList takes a snapshot, because clicking may close a form and
                                 ' change OpenForms during the loop. The & marks a mnemonic, so it
                                 ' is stripped before the text is compared.
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                     For Each ctl As Control In frm.Controls
                                         If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = answer Then
                                             ' Disposing stops the timer, so it clicks only once.
                                             ' If no match is found, the scan repeats every 100
                                             ' ms.
                                             tmr.Dispose()
                                             CType(ctl, Button).PerformClick()
                                             Return
                                         End If
                                     Next
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub OpensTransmitterAndReceiver()
        ' The tx stub yields a transmitter and the rx stub a receiver, and the caption prefix
        ' follows. Each expected value is the stub's stored value as the form shows it.
        Using tx As Detail = Open("tx.txt"), rx As Detail = Open("rx.txt")
            Assert.Equal("TX: 127.0.0.2", tx.Text)
            Assert.Equal("AV952x", Find(tx, "lblShowModel").Text)
            Assert.Equal("Lobby TX", Find(tx, "txtDeviceName").Text)
            Assert.Equal(1, Find(tx, "cmbMulticastIP2").SelectedIndex)
            Assert.Equal("234", Find(tx, "txtMulticastIP3").Text)
            Assert.Equal("0020fe000001", Find(tx, "lblShowMAC").Text)
            Assert.Equal("RX: 127.0.0.3", rx.Text)
            Assert.Equal("AV950", Find(rx, "lblShowModel").Text)
            Assert.Equal(2, Find(rx, "cmbIPMode").SelectedIndex)
            Assert.True(Find(rx, "txtIPAddress").Enabled)
            Assert.Equal("TX IP", Find(rx, "cmbConnMethod").Text)
            Assert.Equal("127.0.0.2", Find(rx, "txtTXIP").Text)
            Assert.Equal("9600", Find(rx, "cmbBaudrate").Text)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyStaticIPModeEnablesTheAddressBoxes()
        Using tx As Detail = Open("tx.txt")
            Find(tx, "cmbIPMode").SelectedIndex = 2
            ' And and Or evaluate every operand, so all three address boxes are checked. Only
            ' index 2 enables them.
            Assert.True(Find(tx, "txtIPAddress").Enabled And Find(tx, "txtSubnet").Enabled And Find(tx, "txtGateway").Enabled)
            Find(tx, "cmbIPMode").SelectedIndex = 1
            Assert.False(Find(tx, "txtIPAddress").Enabled Or Find(tx, "txtSubnet").Enabled Or Find(tx, "txtGateway").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CastingModeForbidsItsConnectionMethod()
        Using rx As Detail = Open("rx.txt")
            ' Each casting mode forces the connection method back to index 0. Under mode 0 that
            ' choice leaves the TX IP box disabled, while index 1 enables the multicast combo.
            Find(rx, "cmbCastingMode").SelectedIndex = 0
            Assert.Equal(0, Find(rx, "cmbConnMethod").SelectedIndex)
            Assert.False(Find(rx, "txtTXIP").Enabled)
            Find(rx, "cmbConnMethod").SelectedIndex = 1
            Assert.True(Find(rx, "cmbMulticastIP2").Enabled)
            Find(rx, "cmbCastingMode").SelectedIndex = 1
            Assert.Equal(0, Find(rx, "cmbConnMethod").SelectedIndex)
            Find(rx, "cmbConnMethod").SelectedIndex = 3
            Assert.True(Find(rx, "txtTXIP").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PrefixBoxUpdatesThePrefixLabel()
        Using tx As Detail = Open("tx.txt")
            ' The label shows the prefix text with its spaces trimmed.
            Find(tx, "txtMulticastIPPrefix").Text = " 239.1 "
            Assert.Equal("239.1", Find(tx, "lblMulticastIP1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveStoresTheEditedValues()
        Using tx As Detail = Open("tx.txt"), rx As Detail = Open("rx.txt")
            ' Save trims the name. With combo index 5 and the text "7", the test expects
            ' hostname_id to be stored as "0057".
            Find(tx, "txtDeviceName").Text = " Stage TX "
            Find(tx, "cmbMulticastIP2").SelectedIndex = 5
            Find(tx, "txtMulticastIP3").Text = "7"
            Find(tx, "cmbUSBoIP").SelectedIndex = 1
            Find(tx, "cmbSoIP").SelectedIndex = 0
            Find(tx, "cmbBaudrate").SelectedIndex = 0
            Press(tx, "btnSave")
            Assert.Equal(DialogResult.OK, tx.DialogResult)
            Assert.Equal("Stage TX", tx.detail_list("custom_name"))
            Assert.Equal("0057", tx.detail_list("hostname_id"))
            Assert.Equal("y", tx.detail_list("no_usb"))
            Assert.Equal("n", tx.detail_list("no_soip"))
            Assert.Equal("300-8n1", tx.detail_list("s0_baudrate"))

            ' Connection method index 2 is expected to be saved as conn_method "1", along with the
            ' typed address.
            Find(rx, "cmbConnMethod").SelectedIndex = 2
            Find(rx, "txtIPAddress").Text = "127.0.0.9"
            Press(rx, "btnSave")
            Assert.Equal(DialogResult.OK, rx.DialogResult)
            Assert.Equal("1", rx.detail_list("conn_method"))
            Assert.Equal("127.0.0.9", rx.detail_list("ipaddr"))
        End Using
    End Sub

    <Fact>
    Public Sub FactoryDefaultAsksFirst()
        Using tx As Detail = Open("tx.txt")
            ' Answering No leaves the form open and bFactory unset.
            AnswerMessageBox("No")
            Press(tx, "btnFactory")
            Assert.True(tx.Visible)
            Assert.False(tx.bFactory)
            Find(tx, "txtDeviceName").Text = "Edited"
            AnswerMessageBox("Yes")
            Press(tx, "btnFactory")
            Assert.Equal(DialogResult.OK, tx.DialogResult)
            Assert.True(tx.bFactory)
            ' The edited name is not copied into detail_list on the factory path, so the stub's
            ' value remains.
            Assert.Equal("Lobby TX", tx.detail_list("custom_name"))
        End Using
    End Sub

    <Fact>
    Public Sub CancelClosesWithCancel()
        Using rx As Detail = Open("rx.txt")
            Press(rx, "btnCancel")
            Assert.Equal(DialogResult.Cancel, rx.DialogResult)
            Assert.False(rx.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ChromeOpensTheUnitsAddress()
        ' The temp name is deleted at once, so the file's appearance shows that the stub chrome in
        ' tests/chrome, placed first on PATH, ran and wrote its arguments. These environment
        ' changes last for the rest of the test process.
        Dim args As String = IO.Path.GetTempFileName()
        IO.File.Delete(args)
        Environment.SetEnvironmentVariable("CHROME_ARGS", args)
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(TestsFolder, "chrome") & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Using rx As Detail = Open("rx.txt")
            Press(rx, "btnChrome")
            Dim waited As Integer = 0
            ' The wait is capped at 10 seconds. The extra 100 ms sleep gives the writer time to
            ' finish before the read.
            While Not IO.File.Exists(args) AndAlso waited < 10000
                Threading.Thread.Sleep(100)
                waited += 100
            End While
            Threading.Thread.Sleep(100)
            Assert.Equal("http://127.0.0.3", IO.File.ReadAllText(args).Trim())
            IO.File.Delete(args)
        End Using
    End Sub

    <Fact>
    Public Sub ReceiverFirmwareBranches()
        ' Each receiver differs only in its Version line, plus extra keys for a5. A line with an
        ' empty value still sets its key, to an empty string.
        Using a1 As Detail = Open("rx.txt", "Version=A 1.2"), a4 As Detail = Open("rx.txt", "Version=A4.9"),
              a5 As Detail = Open("rx.txt", "Version=A5.1", "multicast_on=y", "conn_method=", "hostname_user=1,0123"),
              a6 As Detail = Open("rx.txt", "Version=A6.4.12")
            ' With Version "A 1.2", the prefix box, connection method and TX IP are all disabled.
            Assert.False(Find(a1, "txtMulticastIPPrefix").Enabled Or Find(a1, "cmbConnMethod").Enabled Or Find(a1, "txtTXIP").Enabled)
            Assert.True(Find(a4, "txtMulticastIPPrefix").Enabled)
            Assert.False(Find(a4, "cmbConnMethod").Enabled)
            Assert.Equal("0002", Find(a4, "lblShowDIP").Text)
            ' A5 offers DIP as its first method, and A6 offers First Available. With
            ' multicast_on=y and an empty conn_method, A5 shows Multicast IP and takes "123" from
            ' the part after the comma in hostname_user.
            Assert.Equal("DIP", Find(a5, "cmbConnMethod").Items(0))
            Assert.Equal("Multicast IP", Find(a5, "cmbConnMethod").Text)
            Assert.True(Find(a5, "txtMulticastIP3").Enabled)
            Assert.Equal("123", Find(a5, "txtMulticastIP3").Text)
            Assert.Equal("First Available", Find(a6, "cmbConnMethod").Items(0))
            Assert.Equal("----", Find(a6, "lblShowDIP").Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadValuesFallBack()
        Using tx As Detail = Open("tx.txt", "hostname_id=12a4", "ip_mode=bogus", "s0_baudrate=1234-8n1"),
              rx As Detail = Open("rx.txt", "Version=A5.1", "conn_method=0", "hostname_user=")
            ' A non-numeric hostname_id falls back to index 0 and "000". Unknown ip_mode and
            ' baudrate values leave no selection.
            Assert.Equal(0, Find(tx, "cmbMulticastIP2").SelectedIndex)
            Assert.Equal("000", Find(tx, "txtMulticastIP3").Text)
            Assert.Equal(-1, Find(tx, "cmbIPMode").SelectedIndex)
            Assert.False(Find(tx, "txtIPAddress").Enabled)
            Assert.Equal(-1, Find(tx, "cmbBaudrate").SelectedIndex)
            Press(tx, "btnSave")
            ' Save keeps the unrecognised ip_mode as it was read instead of replacing it.
            Assert.Equal("bogus", tx.detail_list("ip_mode"))
            Assert.Equal("DIP", Find(rx, "cmbConnMethod").Text)
            Assert.Equal("000", Find(rx, "txtMulticastIP3").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveKeepsReceiverMulticastIP()
        Using rx As Detail = Open("rx.txt", "multicast_on=y", "conn_method=M", "hostname_mul=3456")
            Assert.Equal("Multicast IP", Find(rx, "cmbConnMethod").Text)
            Find(rx, "cmbMulticastIP2").SelectedIndex = 7
            Find(rx, "txtMulticastIP3").Text = "890"
            Press(rx, "btnSave")
            ' The loaded conn_method "M" is written back unchanged. Index 7 and "890" combine into
            ' hostname_mul "7890".
            Assert.Equal("M", rx.detail_list("conn_method"))
            Assert.Equal("7890", rx.detail_list("hostname_mul"))
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareA5SavesAsItLoads()
        Using rx As Detail = Open("rx.txt", "Version=A5", "multicast_on=y", "conn_method=", "hostname_user=1,0123")
            Find(rx, "cmbMulticastIP2").SelectedIndex = 4
            Find(rx, "txtMulticastIP3").Text = "567"
            Press(rx, "btnSave")
            ' Under Version A5, an empty conn_method stays empty. hostname_user keeps its "1,"
            ' prefix and takes the new digits from index 4 and "567".
            Assert.Equal("", rx.detail_list("conn_method"))
            Assert.Equal("1,4567", rx.detail_list("hostname_user"))
        End Using
    End Sub
End Class
