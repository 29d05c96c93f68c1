' Fills the form's lists from wibmap.xml and derives one value for a text box. wibmap_lesen runs
' three passes over that file: numbered MAPIN entries go into paired combo and list boxes, a plain
' line scan pulls text fragments, and numbered MPFZG entries are zero-padded and joined with a
' name looked up in wib_fz.xml. Verzögerung multiplies two entries. Both routines share the reader
' sr and the tree wib_map, reloading the file each time, and most errors are swallowed, so lists
' may end up only partly filled.
Imports System.IO

Module wibmap
    Public wib_map As XElement
    Public FZin As Object, MAP_FZ As Object

    Sub wibmap_lesen()
        Dim mappath As String

        ' 1000 Map'nr.
        Try
            ' Clearing first keeps repeated calls from appending duplicates; TextBox4 gets a
            ' single space, not an empty string.
            Oberfläche.ComboBoxMapin.Items.Clear()
            Oberfläche.ListBox1.Items.Clear()
            Oberfläche.ComboBox3.Items.Clear()
            Oberfläche.ListBox7.Items.Clear()
            Oberfläche.ComboBox7.Items.Clear()
            Oberfläche.ListBox6.Items.Clear()
            Oberfläche.TextBox4.Text = " "

            mappath = modpfadordner & "\specs\wibmap.xml"

            sr = New StreamReader(mappath, System.Text.Encoding.GetEncoding("UTF-16"))
            wib_map = XElement.Load(sr)

            For Nr As Integer = 1000 To 1200
                Dim FZnr = From i In wib_map.Elements("string") Where i.@name = ("MAPIN" & Nr) Select i
                FZin = FZnr.Value
                '0 oder leer

                Try
                    ' Adding Nothing to a combo box throws, so the Nr of a missing entry is never
                    ' added and both lists stay index-aligned.
                    Oberfläche.ComboBoxMapin.Items.Add(FZin)
                    Oberfläche.ListBox1.Items.Add(Nr)
                Catch ex As Exception
                End Try

                ' Value yields Nothing when no element matches, and VB treats an empty string as
                ' equal to Nothing. Setting Nr to 1200 lets Next step past the bound, so the scan
                ' stops at the first missing or empty entry.
                If FZin = Nothing Then
                    Nr = 1200
                End If
            Next
            sr.Close()
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
        End Try

        Try
            Dim ZeilenFile As New List(Of String)
            'Add the lines of the files in the list.
            ZeilenFile.AddRange(File.ReadAllLines(modpfadordner & "\specs\wibmap.xml"))

            For Each row As String In ZeilenFile
                Try
                    ' Chr(47), Chr(45) and Chr(61) are '/', '-' and '='. A fourth segment
                    ' "KEY=val-rest" gives "KEY=val" here and "KEY" in ListBox7; lines with fewer
                    ' than four segments throw and are skipped.
                    Oberfläche.ComboBox3.Items.Add(row.Split(Chr(47))(3).Split(Chr(45))(0))
                    Oberfläche.ListBox7.Items.Add(row.Split(Chr(47))(3).Split(Chr(45))(0).Split(Chr(61))(0))
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' 1001 Fahrzeugnr. Bild
        Try

            mappath = modpfadordner & "\specs\wibmap.xml"
            sr = New StreamReader(mappath, System.Text.Encoding.GetEncoding("UTF-16"))
            wib_map = XElement.Load(sr)
            ' Closed here, because sr is reused for wib_fz.xml in the loop below.
            sr.Close()

            For Nr1001 As Integer = 1001 To 1500
                Dim MAP_Fz1001_A = From i In wib_map.Elements("string") Where i.@name = ("MPFZG" & Nr1001) Select i
                MAP_FZ = MAP_Fz1001_A.Value

                Try
                    Dim count As Integer = MAP_FZ.ToString.Length()
                    Dim FZ_Nr As String
                    FZ_Nr = ""

                    ' The integer 6 - count is compared numerically with each string, padding to
                    ' six digits, e.g. "123" has count 3 and becomes "000123". A missing entry
                    ' makes ToString throw, and a value over six characters leaves FZ_Nr empty so
                    ' Substring(3) throws; either way the entry is skipped.
                    If 6 - count = "5" Then
                        FZ_Nr = "00000" & MAP_FZ
                    End If
                    If 6 - count = "4" Then
                        FZ_Nr = "0000" & MAP_FZ
                    End If
                    If 6 - count = "3" Then
                        FZ_Nr = "000" & MAP_FZ
                    End If
                    If 6 - count = "2" Then
                        FZ_Nr = "00" & MAP_FZ
                    End If
                    If 6 - count = "1" Then
                        FZ_Nr = "0" & MAP_FZ
                    End If
                    If 6 - count = "0" Then
                        FZ_Nr = "" & MAP_FZ
                    End If

                    ' wib_fz.xml is reparsed for every entry; Substring(3) keeps the last three
                    ' digits, so "000123" looks up FZKEN1123 and the item reads "000123 \ " plus
                    ' that name.
                    Dim fzpath As String = modpfadordner & "\specs\wib_fz.xml"
                    sr = New StreamReader(fzpath, System.Text.Encoding.GetEncoding("UTF-16"))
                    wib_fz = XElement.Load(sr)
                    sr.Close()
                    Dim MAP_FZ_2 = From i In wib_fz.Elements("string") Where i.@name = ("FZKEN1" & FZ_Nr.Substring(3)) Select i
                    FZ_Nr = FZ_Nr & " \ " & MAP_FZ_2.Value
                    Oberfläche.ComboBox7.Items.Add(FZ_Nr)
                    Oberfläche.ListBox6.Items.Add("MPFZG" & Nr1001)

                Catch ex As Exception
                End Try

                ' Same early stop as the MAPIN loop, at the first missing MPFZG entry.
                If MAP_FZ = Nothing Then
                    Nr1001 = 1500
                End If
            Next
            sr.Close()
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Multiplies the MAPIT entry chosen by Oberfläche.Anfahrt_verzögern by MAPVZ1001 and shows the
    ''' product, e.g. values 2 and 30 give 60. A missing or non-numeric entry throws, leaving
    ''' TextBox4 unchanged.
    ''' </summary>
    Sub Verzögerung()

        Dim mappath As String
        Dim Anhalte_Geschw As Integer

        Try
            Anhalte_Geschw = 0
            mappath = modpfadordner & "\specs\wibmap.xml"

            sr = New StreamReader(mappath, System.Text.Encoding.GetEncoding("UTF-16"))
            wib_map = XElement.Load(sr)

            Dim FZnr = From i In wib_map.Elements("string") Where i.@name = ("MAPVZ1001") Select i
            Anhalte_Geschw = FZnr.Value

            Dim VZnr = From i In wib_map.Elements("string") Where i.@name = ("MAPIT" & Oberfläche.Anfahrt_verzögern) Select i
            Oberfläche.TextBox4.Text = VZnr.Value * Anhalte_Geschw

            sr.Close()
        Catch ex As Exception
            If sr IsNot Nothing Then sr.Close()
        End Try

    End Sub

End Module
