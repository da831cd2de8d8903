Public Module Program

    ''' <summary>
    ''' Opens the Detail dialog for the unit whose parameter file is named on the command line.
    ''' After Save, the settings are written to standard output, one key=value line each.
    ''' </summary>
    <STAThread()>
    Public Sub Main(ByVal args() As String)
        Dim dev As device = ReadDevice(args(0))
        Using frm As New Detail(dev)
            frm.Tag = "http://" & dev.Ip
            If frm.ShowDialog() = DialogResult.OK Then
                If frm.bFactory Then
                    Console.WriteLine("factory default requested for " & dev.Ip)
                Else
                    For Each key As String In frm.detail_list.Keys
                        Console.WriteLine(key & "=" & frm.detail_list(key))
                    Next
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Reads lines of key=value into a new device. A line that begins with # is skipped.
    ''' Mode, Version, Ip, Real_name and Channel are also set from the keys of those names.
    ''' </summary>
    Public Function ReadDevice(ByVal path As String) As device
        Dim dev As New device
        For Each line As String In IO.File.ReadAllLines(path)
            Dim pos As Integer = line.IndexOf("=")
            If line.StartsWith("#") OrElse pos < 0 Then Continue For
            dev.detail_list(line.Substring(0, pos)) = line.Substring(pos + 1)
        Next
        dev.Mode = CInt(dev.detail_list("Mode"))
        dev.Version = dev.detail_list("Version")
        dev.Ip = dev.detail_list("Ip")
        dev.Real_name = dev.detail_list("Real_name")
        dev.Channel = dev.detail_list("Channel")
        Return dev
    End Function
End Module
