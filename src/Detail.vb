''' <summary>
''' Edits one device's settings in a dialog. On load it copies a fixed set of keys from the device's
''' detail_list into its own SortedList and fills the controls from those strings. On save it writes
''' the control values back into that copy as strings and closes with OK. Cancel closes with Cancel,
''' and factory default closes with OK and bFactory set; both leave the copy as loaded, so a caller
''' reads bFactory, DialogResult and detail_list once the dialog closes. Mode 1 gives the
''' transmitter layout, keyed on hostname_id, and any other Mode gives the receiver layout with
''' connection method, TX IP and channel. The firmware version, compared as text, decides which
''' connection-method entries exist and how the choice is encoded, and the casting-mode and
''' connection-method handlers share one routine that enables the multicast and TX IP fields.
''' </summary>
Public Class Detail
    ''' <summary>
    ''' Device passed to the constructor. Load reads its Mode, Version, Ip, Real_name, Channel and
    ''' detail_list, and this class never writes to it.
    ''' </summary>
    Dim dev As device
    ''' <summary>
    ''' Set True only by the factory-default button. It is reset to False in the constructor and on
    ''' every load, so it reflects only the latest showing of the dialog.
    ''' </summary>
    Public bFactory As Boolean
    ''' <summary>
    ''' Working copy of the settings, keyed by setting name with string values, and public so the
    ''' caller can read it after an OK result. Save writes only some keys, depending on Mode,
    ''' version and selections, so any key it skips keeps its loaded value.
    ''' </summary>
    Public detail_list As New SortedList
    ''' <summary>
    ''' 1 selects the transmitter layout; any other value selects the receiver layout.
    ''' </summary>
    Dim Mode As Integer
    Dim Version As String
    ''' <summary>
    ''' Four digits: the first is the index in cmbMulticastIP2 and the other three fill
    ''' txtMulticastIP3, so "1234" gives index 1 and the text "234".
    ''' </summary>
    Dim hostname_id As String
    ''' <summary>
    ''' Packed as a flag, a comma and four digits, such as "1,2345"; from A5 up to A6, a first
    ''' character of "1" means Multicast IP.
    ''' </summary>
    Dim hostname_user As String
    ''' <summary>
    ''' Same four-digit layout as hostname_id, used by receivers.
    ''' </summary>
    Dim hostname_mul As String
    Dim conn_txip As String
    ''' <summary>
    ''' Rate text with the "-8n1" suffix removed, so it can match an entry in cmbBaudrate.
    ''' </summary>
    Dim baudrate As String

    ''' <summary>
    ''' Only keeps the device reference; the controls are filled later in Detail_Load.
    ''' </summary>
    Public Sub New(ByRef dev As device)
        InitializeComponent()
        Me.dev = dev
        bFactory = False
    End Sub

    ''' <summary>
    ''' Runs on each showing: it rebuilds detail_list from the device and sets every control from
    ''' it. Setting SelectedIndex here raises the SelectedIndexChanged handlers, so the final
    ''' enabled state of the multicast and TX IP fields can come from those handlers as well as from
    ''' the assignments in this method.
    ''' </summary>
    Private Sub Detail_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Mode = dev.Mode
        Version = dev.Version
        bFactory = False
        ' Cleared first because SortedList.Add throws on a key that is already present, which a
        ' second load would otherwise hit.
        detail_list.Clear()
        detail_list.Add("custom_name", dev.detail_list("custom_name"))
        detail_list.Add("ip_mode", dev.detail_list("ip_mode"))
        detail_list.Add("ipaddr", dev.detail_list("ipaddr"))
        detail_list.Add("netmask", dev.detail_list("netmask"))
        detail_list.Add("gatewayip", dev.detail_list("gatewayip"))
        detail_list.Add("multicast_ip_prefix", dev.detail_list("multicast_ip_prefix"))
        detail_list.Add("multicast_on", dev.detail_list("multicast_on"))
        detail_list.Add("en_video_wall", dev.detail_list("en_video_wall"))
        detail_list.Add("no_usb", dev.detail_list("no_usb"))
        detail_list.Add("no_soip", dev.detail_list("no_soip"))
        detail_list.Add("soip_type2", dev.detail_list("soip_type2"))
        detail_list.Add("s0_baudrate", dev.detail_list("s0_baudrate"))
        ' Transmitters carry only hostname_id and receivers only the connection-method keys, so
        ' later code must read just the keys added for its Mode.
        If Mode = 1 Then
            detail_list.Add("hostname_id", dev.detail_list("hostname_id"))
            Me.Text = "TX: " & dev.Ip
        Else
            detail_list.Add("conn_method", dev.detail_list("conn_method"))
            detail_list.Add("hostname_user", dev.detail_list("hostname_user"))
            detail_list.Add("hostname_mul", dev.detail_list("hostname_mul"))
            detail_list.Add("conn_txip", dev.detail_list("conn_txip"))
            detail_list.Add("ch_select", dev.detail_list("ch_select"))
            Me.Text = "RX: " & dev.Ip
        End If

        ' Checked in this order and the first match sets the model label; a name that matches none
        ' leaves the label as designed.
        If dev.Real_name.Contains("ast-") Then
            lblShowModel.Text = "AV950"
        ElseIf dev.Real_name.Contains("ast2-") Then
            lblShowModel.Text = "AV9510"
        ElseIf dev.Real_name.Contains("ast3-") Then
            lblShowModel.Text = "AV952x"
        End If

        'Set default value
        txtDeviceName.Text = detail_list("custom_name")

        'Disable textbox
        txtIPAddress.Enabled = False
        txtSubnet.Enabled = False
        txtGateway.Enabled = False

        ' An ip_mode other than these three leaves cmbIPMode as it was and the address fields
        ' disabled. Only static enables them, the same as cmbIPMode_SelectedIndexChanged.
        Select Case detail_list("ip_mode")
            Case "autoip"
                cmbIPMode.SelectedIndex = 0
            Case "dhcp"
                cmbIPMode.SelectedIndex = 1
            Case "static"
                cmbIPMode.SelectedIndex = 2
                txtIPAddress.Enabled = True
                txtSubnet.Enabled = True
                txtGateway.Enabled = True
        End Select
        ' Address, mask and gateway are shown in every mode, even while they are disabled.
        txtIPAddress.Text = detail_list("ipaddr")
        txtSubnet.Text = detail_list("netmask")
        txtGateway.Text = detail_list("gatewayip")

        ' Casting index 0 means multicast ("y"); any other stored value shows index 1.
        If detail_list("multicast_on") = "y" Then
            cmbCastingMode.SelectedIndex = 0
        Else
            cmbCastingMode.SelectedIndex = 1
        End If

        ' Emptied here and refilled only for transmitters and for receivers from A5 on, so older
        ' receivers get an empty digit list.
        cmbMulticastIP2.Items.Clear()

        If Mode = 1 Then
            cmbConnMethod.Enabled = False
            txtTXIP.Enabled = False
            txtCh_Select.Enabled = False

            hostname_id = detail_list("hostname_id")
            ' A value that is not exactly four characters, or is not numeric, falls back to
            ' "0000", so the digit split below always gets four characters.
            If hostname_id.Length <> 4 Then hostname_id = "0000"
            If Not IsNumeric(hostname_id) Then hostname_id = "0000"
            detail_list("hostname_id") = hostname_id
            txtMulticastIPPrefix.Text = detail_list("multicast_ip_prefix")
            lblMulticastIP1.Text = detail_list("multicast_ip_prefix")
            cmbMulticastIP2.Enabled = True
            txtMulticastIP3.Enabled = True

            ' Version text starting with "A 1." keeps the prefix read-only.
            If Version.StartsWith("A 1.") Then
                txtMulticastIPPrefix.Enabled = False
            End If


            cmbMulticastIP2.Items.Add("0")
            cmbMulticastIP2.Items.Add("1")
            cmbMulticastIP2.Items.Add("2")
            cmbMulticastIP2.Items.Add("3")
            cmbMulticastIP2.Items.Add("4")
            cmbMulticastIP2.Items.Add("5")
            cmbMulticastIP2.Items.Add("6")
            cmbMulticastIP2.Items.Add("7")
            cmbMulticastIP2.Items.Add("8")
            cmbMulticastIP2.Items.Add("9")
            ' The first digit picks the matching entry, because the entries "0" to "9" sit at
            ' indices 0 to 9.
            cmbMulticastIP2.SelectedIndex = Convert.ToInt32(Mid(hostname_id, 1, 1))
            txtMulticastIP3.Text = Mid(hostname_id, 2, 3)
        Else
            txtMulticastIPPrefix.Text = detail_list("multicast_ip_prefix")
            lblMulticastIP1.Text = detail_list("multicast_ip_prefix")
            cmbConnMethod.Items.Clear()
            ' Comparisons are ordinal on the text. "A 1." firmware is caught first, and anything
            ' else sorting below "A5" gets no connection-method entries and no digit list.
            If Version.StartsWith("A 1.") Then
                txtMulticastIPPrefix.Enabled = False
                cmbConnMethod.Enabled = False
                txtTXIP.Enabled = False
            ElseIf Version < "A5" Then
                cmbConnMethod.Enabled = False
                txtTXIP.Enabled = False
            Else
                cmbConnMethod.Enabled = True
                cmbMulticastIP2.Enabled = False
                txtMulticastIP3.Enabled = False
                txtTXIP.Enabled = False

                cmbMulticastIP2.Items.Add("0")
                cmbMulticastIP2.Items.Add("1")
                cmbMulticastIP2.Items.Add("2")
                cmbMulticastIP2.Items.Add("3")
                cmbMulticastIP2.Items.Add("4")
                cmbMulticastIP2.Items.Add("5")
                cmbMulticastIP2.Items.Add("6")
                cmbMulticastIP2.Items.Add("7")
                cmbMulticastIP2.Items.Add("8")
                cmbMulticastIP2.Items.Add("9")
                ' From A5 up to A6, the Multicast IP choice lives in hostname_user rather than in
                ' conn_method. So conn_method values other than "1" and "2" fall to index 0 or 1
                ' depending on that flag.
                If Version < "A6" Then
                    cmbConnMethod.Items.Add("DIP")
                    cmbConnMethod.Items.Add("Multicast IP")
                    cmbConnMethod.Items.Add("OSD Transmitter List")
                    cmbConnMethod.Items.Add("TX IP")


                    hostname_user = detail_list("hostname_user")
                    ' Empty or wrongly sized values fall back to "0,0000", so the later Mid call
                    ' always takes four digits; "1,2345" yields hostname_mul "2345".
                    If String.IsNullOrEmpty(hostname_user) Then hostname_user = "0,0000"
                    If hostname_user.Length <> 6 Then hostname_user = "0,0000"

                    Select Case detail_list("conn_method")
                        Case "1"
                            cmbConnMethod.SelectedIndex = 2
                        Case "2"
                            cmbConnMethod.SelectedIndex = 3
                            txtTXIP.Enabled = True
                        Case Else
                            cmbConnMethod.SelectedIndex = 0
                            If Mid(hostname_user, 1, 1) = "1" Then
                                cmbConnMethod.SelectedIndex = 1
                                cmbMulticastIP2.Enabled = True
                                txtMulticastIP3.Enabled = True
                            End If
                    End Select
                    hostname_mul = Mid(hostname_user, 3, 4)
                Else
                    cmbConnMethod.Items.Add("First Available")
                    cmbConnMethod.Items.Add("Multicast IP")
                    cmbConnMethod.Items.Add("OSD Transmitter List")
                    cmbConnMethod.Items.Add("TX IP")
                    cmbConnMethod.Items.Add("Direct Connection")
                    ' From A6 on, conn_method holds the choice directly: "1" OSD list, "2" TX IP,
                    ' "M" Multicast IP, "direct" Direct Connection, and anything else First
                    ' Available.
                    Select Case detail_list("conn_method")
                        Case "1"
                            cmbConnMethod.SelectedIndex = 2
                        Case "2"
                            cmbConnMethod.SelectedIndex = 3
                            txtTXIP.Enabled = True
                        Case "M"
                            cmbConnMethod.SelectedIndex = 1
                            cmbMulticastIP2.Enabled = True
                            txtMulticastIP3.Enabled = True
                        Case "direct"
                            cmbConnMethod.SelectedIndex = 4
                        Case Else
                            cmbConnMethod.SelectedIndex = 0
                    End Select

                    hostname_mul = detail_list("hostname_mul")
                    ' A hostname_mul that is not four characters long becomes "0000".
                    If hostname_mul.Length <> 4 Then hostname_mul = "0000"
                End If
                ' Shared by both version paths: "2345" selects digit entry 2 and puts "345" into
                ' txtMulticastIP3.
                cmbMulticastIP2.SelectedIndex = Convert.ToInt32(Mid(hostname_mul, 1, 1))
                txtMulticastIP3.Text = Mid(hostname_mul, 2, 3)
                txtTXIP.Text = detail_list("conn_txip")
            End If
            ' The channel field is enabled for every receiver, whatever its version.
            txtCh_Select.Enabled = True
            txtCh_Select.Text = detail_list("ch_select")
        End If


        ' For names containing "ast2-", video wall is shown off and locked whatever en_video_wall
        ' holds. Because save writes the combo value, such devices save en_video_wall as "n".
        If dev.Real_name.Contains("ast2-") Then
            cmbVideoWall.Enabled = False
            cmbVideoWall.SelectedIndex = 1
        Else
            cmbVideoWall.Enabled = True
            If detail_list("en_video_wall") = "y" Then
                cmbVideoWall.SelectedIndex = 0
            Else
                cmbVideoWall.SelectedIndex = 1
            End If
        End If

        ' The no_ keys are negative flags: "n" maps to index 0 and any other value to index 1;
        ' save writes the reverse mapping.
        If detail_list("no_usb") = "n" Then
            cmbUSBoIP.SelectedIndex = 0
        Else
            cmbUSBoIP.SelectedIndex = 1
        End If

        If detail_list("no_soip") = "n" Then
            cmbSoIP.SelectedIndex = 0
        Else
            cmbSoIP.SelectedIndex = 1
        End If

        If detail_list("soip_type2") = "n" Then
            cmbSoIPType.SelectedIndex = 0
        Else
            cmbSoIPType.SelectedIndex = 1
        End If

        baudrate = detail_list("s0_baudrate").Replace("-8n1", "")
        ' IndexOf returns -1 for a rate that is not in the list, which leaves the combo with no
        ' selection.
        cmbBaudrate.SelectedIndex = cmbBaudrate.Items.IndexOf(baudrate)
        lblShowVersion.Text = Version
        ' Colons are dropped, so "00:11:22:33:44:55" shows as "001122334455". This key is read
        ' from the device, not from the copy.
        lblShowMAC.Text = dev.detail_list("ethaddr").Replace(":", "")
        ' Ordinal comparison: exactly "A6" is not greater than "A6" and still shows the DIP value,
        ' while "A6.1" and later hide it.
        If Version > "A6" Then
            lblShowDIP.Text = "----"
            lblDIP.Enabled = False
            lblShowDIP.Enabled = False
        Else
            lblShowDIP.Text = dev.Channel
            lblDIP.Enabled = True
            lblShowDIP.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Shared by both combos, with cmbCastingMode index 0 meaning multicast. Under multicast a
    ''' receiver cannot keep TX IP, and under unicast it cannot keep Multicast IP. Either one is
    ''' reset to index 0, which raises this handler again and settles the field states for index 0.
    ''' </summary>
    Private Sub cmbConnMethod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbConnMethod.SelectedIndexChanged
        If cmbCastingMode.SelectedIndex = 0 Then
            txtTXIP.Enabled = False
            ' Under multicast, transmitters always allow editing of their ID digits, whatever
            ' cmbConnMethod holds.
            If Mode = 1 Then
                cmbMulticastIP2.Enabled = True
                txtMulticastIP3.Enabled = True
            Else
                If cmbConnMethod.SelectedIndex = 3 Then
                    cmbConnMethod.SelectedIndex = 0
                    cmbMulticastIP2.Enabled = False
                    txtMulticastIP3.Enabled = False
                    txtTXIP.Enabled = False
                ElseIf cmbConnMethod.SelectedIndex = 1 Then
                    cmbMulticastIP2.Enabled = True
                    txtMulticastIP3.Enabled = True
                Else
                    cmbMulticastIP2.Enabled = False
                    txtMulticastIP3.Enabled = False
                End If
            End If
        Else
            cmbMulticastIP2.Enabled = False
            txtMulticastIP3.Enabled = False

            ' Under unicast the ID digits are always disabled; for transmitters nothing else
            ' changes.
            If Mode <> 1 Then
                If cmbConnMethod.SelectedIndex = 1 Then
                    cmbConnMethod.SelectedIndex = 0
                    txtTXIP.Enabled = False
                ElseIf cmbConnMethod.SelectedIndex = 3 Then
                    txtTXIP.Enabled = True
                Else
                    txtTXIP.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub cmbCastingMode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCastingMode.SelectedIndexChanged
        ' Changing the casting mode re-runs the connection-method rules, so the field states match
        ' the new mode.
        cmbConnMethod_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cmbIPMode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbIPMode.SelectedIndexChanged
        ' Index 2 is static, the only mode whose address fields save writes back.
        If cmbIPMode.SelectedIndex = 2 Then
            txtIPAddress.Enabled = True
            txtSubnet.Enabled = True
            txtGateway.Enabled = True
        Else
            txtIPAddress.Enabled = False
            txtSubnet.Enabled = False
            txtGateway.Enabled = False
        End If
    End Sub

    Private Sub btnFactory_Click(sender As System.Object, e As System.EventArgs) Handles btnFactory.Click
        ' Closes with OK without copying any control values into detail_list. A factory reset
        ' therefore differs from a save only by bFactory.
        If MessageBox.Show("Do you want to factory default this device?", "Factory Default", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            bFactory = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the prefix label in step with the typed prefix, trimmed.
    ''' </summary>
    Private Sub txtMulticastIPPrefix_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMulticastIPPrefix.TextChanged
        lblMulticastIP1.Text = txtMulticastIPPrefix.Text.Trim
    End Sub

    Private Sub btnChrome_Click(sender As System.Object, e As System.EventArgs) Handles btnChrome.Click
        Try
            ' Starts the executable with the form's Tag as its argument. Any failure to start is
            ' swallowed and nothing is shown.
            System.Diagnostics.Process.Start("Chrome.exe", Me.Tag)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the control values back into detail_list as the same strings Detail_Load reads, then
    ''' closes with OK. Nothing is checked for format, so typed text is stored trimmed as it is.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        detail_list("custom_name") = txtDeviceName.Text.Trim

        ' Address, mask and gateway are written only in static mode, so the other modes keep the
        ' loaded values.
        If cmbIPMode.SelectedIndex = 0 Then
            detail_list("ip_mode") = "autoip"
        ElseIf cmbIPMode.SelectedIndex = 1 Then
            detail_list("ip_mode") = "dhcp"
        ElseIf cmbIPMode.SelectedIndex = 2 Then
            detail_list("ip_mode") = "static"

            detail_list("ipaddr") = txtIPAddress.Text.Trim
            detail_list("netmask") = txtSubnet.Text.Trim
            detail_list("gatewayip") = txtGateway.Text.Trim
        End If
        ' The prefix is saved only under multicast; under unicast the stored prefix is left as it
        ' was.
        If cmbCastingMode.SelectedIndex = 0 Then
            detail_list("multicast_on") = "y"
            detail_list("multicast_ip_prefix") = txtMulticastIPPrefix.Text.Trim
        Else
            detail_list("multicast_on") = "n"
        End If

        If Mode = 1 Then
            ' Rebuilds the four-digit ID from the digit index and the typed rest. A short result
            ' is left-padded with zeros and the last four are kept: index 0 with "5" gives "05",
            ' then "000005", then "0005". A longer result keeps its first four, so index 0 with
            ' "12345" gives "0123".
            hostname_id = cmbMulticastIP2.SelectedIndex.ToString
            hostname_id += txtMulticastIP3.Text.Trim
            If hostname_id.Length < 4 Then
                hostname_id = "0000" & hostname_id
                hostname_id = Mid(hostname_id, hostname_id.Length - 4 + 1, 4)
            End If
            detail_list("hostname_id") = Mid(hostname_id, 1, 4)
        Else
            ' Same packing for the receiver's multicast digits; hostname_mul is stored below only
            ' on the paths that use it.
            hostname_mul = cmbMulticastIP2.SelectedIndex.ToString
            hostname_mul += txtMulticastIP3.Text.Trim
            If hostname_mul.Length < 4 Then
                hostname_mul = "0000" & hostname_mul
                hostname_mul = Mid(hostname_mul, hostname_mul.Length - 4 + 1, 4)
            End If

            ' Firmware from "A5" up to "A6" (for example "A5" or "A5.1") takes this branch, as on
            ' load; A6 or later uses the one below. Version is compared as a string, not a number.
            If Version >= "A5" And Version < "A6" Then
                ' Under multicast, First Available and Multicast IP store an empty conn_method
                ' with "0," or "1," before the digits, for example "1,0005". Under unicast, both
                ' become the OSD list code "1".
                Select Case cmbConnMethod.SelectedIndex
                    Case 0
                        If cmbCastingMode.SelectedIndex = 0 Then
                            detail_list("conn_method") = ""
                            hostname_user = "0," + hostname_mul
                            detail_list("hostname_user") = hostname_user
                        Else
                            detail_list("conn_method") = "1"
                        End If
                    Case 1
                        If cmbCastingMode.SelectedIndex = 0 Then
                            detail_list("conn_method") = ""
                            hostname_user = "1," + hostname_mul
                            detail_list("hostname_user") = hostname_user
                        Else
                            detail_list("conn_method") = "1"
                        End If
                    Case 2
                        detail_list("conn_method") = "1"
                    Case 3
                        If cmbCastingMode.SelectedIndex = 0 Then
                            detail_list("conn_method") = "1"
                        Else
                            detail_list("conn_method") = "2"
                            detail_list("conn_txip") = txtTXIP.Text.Trim
                        End If
                End Select
            Else
                ' As in cmbConnMethod_SelectedIndexChanged, the "M" code and its hostname_mul are
                ' written only under multicast, and the "2" code and its conn_txip only under
                ' unicast.
                Select Case cmbConnMethod.SelectedIndex
                    ' Firmware below A5 also reaches this branch. Its empty connection list leaves
                    ' SelectedIndex at -1, which matches no case, so conn_method keeps its loaded
                    ' value.
                    Case 0
                        detail_list("conn_method") = "0"
                    Case 1
                        If cmbCastingMode.SelectedIndex = 0 Then
                            detail_list("conn_method") = "M"
                            detail_list("hostname_mul") = hostname_mul
                        Else
                            detail_list("conn_method") = "0"
                        End If
                    Case 2
                        detail_list("conn_method") = "1"
                    Case 3
                        If cmbCastingMode.SelectedIndex = 0 Then
                            detail_list("conn_method") = "0"
                        Else
                            detail_list("conn_method") = "2"
                            detail_list("conn_txip") = txtTXIP.Text.Trim
                        End If
                    Case 4
                        detail_list("conn_method") = "direct"
                End Select
            End If

            ' Saved for every receiver; transmitters never have this key in the copy.
            detail_list("ch_select") = txtCh_Select.Text.Trim
        End If


        If cmbVideoWall.SelectedIndex = 0 Then
            detail_list("en_video_wall") = "y"
        Else
            detail_list("en_video_wall") = "n"
        End If

        ' For each of the three flags below, index 0 is stored as "n", the reverse of the load
        ' mapping.
        If cmbUSBoIP.SelectedIndex = 0 Then
            detail_list("no_usb") = "n"
        Else
            detail_list("no_usb") = "y"
        End If

        If cmbSoIP.SelectedIndex = 0 Then
            detail_list("no_soip") = "n"
        Else
            detail_list("no_soip") = "y"
        End If

        If cmbSoIPType.SelectedIndex = 0 Then
            detail_list("soip_type2") = "n"
        Else
            detail_list("soip_type2") = "y"
        End If

        ' Restores the "-8n1" suffix that was stripped on load. A stored rate not in the list
        ' leaves no selection and is kept as it was.
        If cmbBaudrate.SelectedIndex >= 0 Then detail_list("s0_baudrate") = cmbBaudrate.Text & "-8n1"

        ' bFactory is still False here from load, which is how an OK from save differs from an OK
        ' from factory default.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Closes without writing to detail_list, so it still holds what Detail_Load put there.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
