Imports System.Net.Sockets
Imports System.IO
Imports System.Net
Imports System.Text

Partial Public Class MP_Abgleich

    Sub Server_senden_1()

        ' Reads the whole wb_parm.xml of the selected mod folder; it is sent unchanged to the
        ' first player that connects.
        Dim datei_wb As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Oberfläche.ModPfadListe.SelectedItem & "\specs\wb_parm.xml")
        Dim wb_parm As String = datei_wb.ReadToEnd

        Dim Text As String
        Text = wb_parm
        Dim Bytes As Byte()
        ReDim Bytes(204800)

        Dim sSocket As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.IP)
        Dim myhost As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
        Dim myip As IPAddress = myhost.AddressList(0)
        Dim sEndPoint As System.Net.IPEndPoint = New IPEndPoint(myip, 58282)
        sSocket.Bind(sEndPoint)

        Try
            ' Accept blocks until one peer connects; only that one connection is served before the
            ' socket closes.
            sSocket.Listen(0)
            Dim Antwort As Socket = sSocket.Accept

            Bytes = ASCIIEncoding.ASCII.GetBytes(Text)
            Antwort.Send(Bytes)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            sSocket.Close()
            datei_wb.Close()
        End Try
    End Sub

End Class
