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

        Dim Bytes As Byte()
        ReDim Bytes(204800)

        Dim sSocket As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.IP)
        Try
            ' The socket is IPv4, so the first IPv4 address of the host is bound.
            Dim myhost As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)
            Dim myip As IPAddress = myhost.AddressList.First(Function(a) a.AddressFamily = AddressFamily.InterNetwork)
            Dim sEndPoint As System.Net.IPEndPoint = New IPEndPoint(myip, 58282)
            sSocket.Bind(sEndPoint)

            ' Accept blocks until one peer connects; only that one connection is served before the
            ' socket closes.
            sSocket.Listen(0)
            Dim Antwort As Socket = sSocket.Accept

            Bytes = Encoding.UTF8.GetBytes(wb_parm)
            Antwort.Send(Bytes)
            Antwort.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            sSocket.Close()
            datei_wb.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Gegenstück zu Server_senden_1: verbindet sich mit der Adresse in TextBox2, liest bis der
    ''' Sender schließt und schreibt das Empfangene in die wb_parm.xml des gewählten Mods.
    ''' </summary>
    Sub Client_empfangen_1()
        Dim cSocket As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.IP)
        Try
            cSocket.Connect(New IPEndPoint(IPAddress.Parse(TextBox2.Text), 58282))
            Dim Empfangen As New MemoryStream
            Dim Bytes(4095) As Byte
            Dim Anzahl As Integer = cSocket.Receive(Bytes)
            While Anzahl > 0
                Empfangen.Write(Bytes, 0, Anzahl)
                Anzahl = cSocket.Receive(Bytes)
            End While
            File.WriteAllBytes(Oberfläche.ModPfadListe.SelectedItem & "\specs\wb_parm.xml", Empfangen.ToArray)
            Oberfläche.Logbox.Items.Add("Module MP_Abgleich | Client_empfangen_1 | wb_parm.xml von " & TextBox2.Text & " übernommen")
            Oberfläche.log()
            MessageBox.Show("Einstellungen der Mitspieler übernommen")
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            cSocket.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Eigene Einstellungen an jeden anderen Spieler senden (ComboBox1 zählt alle Spieler, ohne
    ''' Auswahl einmal) oder die eines Mitspielers übernehmen.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If RadioButton1.Checked Then
            Dim Mitspieler As Integer = 1
            If ComboBox1.SelectedIndex >= 0 Then Mitspieler = CInt(ComboBox1.SelectedItem) - 1
            For i As Integer = 1 To Mitspieler
                Server_senden_1()
            Next
        ElseIf RadioButton2.Checked Then
            Client_empfangen_1()
        End If
    End Sub

End Class
