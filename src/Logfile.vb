' Reads Log.log from the application's startup folder into ListView1, one row per line labelled
' with its index. Every handler clears the list and repeats the same steps. It counts the
' non-empty CRLF-separated entries for the line-count label, then reads all lines and adds rows.
' Fehler_lesen runs on Load and on the error radio button, and shows only lines whose first "|"
' field is "Crash". RadioButtonLog_Click shows every line, and ButtonNeu_Click does the same, then
' selects and focuses the last row.
Imports System.IO
Public Class Logfile
    Public Sub Fehler_lesen() Handles Me.Load, RadioButtonFehler.Click
        ' Clearing first makes each run rebuild the list rather than append duplicate rows.
        ListView1.Items.Clear()
        ' Setting Checked here keeps the radio button in step when this runs from Load.
        RadioButtonFehler.Checked = True
        Dim rng As Long = 0
        Dim gesamt = File.ReadAllText(Application.StartupPath + "\Log.log")

        ' Split on the whole CRLF without empty entries, so two CRLF-ended lines give 2.
        For Each line As String In gesamt.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            rng += 1
        Next
        LabelLogZeilen.Text = "Der Logfile enthält " & rng & " Zeilen"
        LabelLogPfad.Text = "Pfad zum Logfile: " + Application.StartupPath + "\Log.log"
        Dim str() As String = File.ReadAllLines(Application.StartupPath + "\Log.log")
        Dim StrArray() As String
        For i As Integer = 0 To rng
            ' Any exception for one index is swallowed, so that line is simply left out.
            Try
                ' Field 0 holds the entry type; a line without "|" gives one field, the whole
                ' line.
                StrArray = str(i).Split("|")
                Dim fehler As String = StrArray(0)
                If fehler = "Crash" Then
                    Dim item As Windows.Forms.ListViewItem
                    item = Me.ListView1.Items.Add("Zeile : " & i)
                    ' Remove(0, 6) drops the six-character "Crash|" prefix, so "Crash|x" shows as
                    ' "x".
                    item.SubItems.Add(str(i).Remove(0, 6))
                    item = Nothing
                Else
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub
    Public Sub RadioButtonLog_Click() Handles RadioButtonLog.Click
        ListView1.Items.Clear()
        Dim rng As Long = 0
        Dim gesamt = File.ReadAllText(Application.StartupPath + "\Log.log")
        For Each line As String In gesamt.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            rng += 1
        Next
        LabelLogZeilen.Text = "Der Logfile enthält " & rng & " Zeilen"
        LabelLogPfad.Text = "Pfad zum Logfile: " + Application.StartupPath + "\Log.log"
        Dim str() As String = File.ReadAllLines(Application.StartupPath + "\Log.log")
        Dim item As Windows.Forms.ListViewItem
        ' Row labels follow str's indices, while rng counts only non-empty CRLF pieces, so blank
        ' lines change which lines are shown.
        For i As Integer = 0 To rng - 1
            item = Me.ListView1.Items.Add("Zeile : " & i)
            Try
                ' If str(i) throws, the row keeps only its "Zeile : i" label.
                item.SubItems.Add(str(i))
            Catch ex As Exception
            End Try
            item = Nothing
        Next
    End Sub
    Public Sub ButtonNeu_Click() Handles ButtonNeu.Click
        ListView1.Items.Clear()
        Dim rng As Long = 0
        Dim gesamt = File.ReadAllText(Application.StartupPath + "\Log.log")
        For Each line As String In gesamt.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            rng += 1
        Next
        LabelLogZeilen.Text = "Der Logfile enthält " & rng & " Zeilen"
        LabelLogPfad.Text = "Pfad zum Logfile: " + Application.StartupPath + "\Log.log"
        Dim str() As String = File.ReadAllLines(Application.StartupPath + "\Log.log")
        Dim item As Windows.Forms.ListViewItem
        For i As Integer = 0 To rng - 1
            item = Me.ListView1.Items.Add("Zeile : " & i)
            Try
                item.SubItems.Add(str(i))
            Catch ex As Exception
            End Try
            item = Nothing
        Next
        ' The main window has logged before this window opens, so the loop adds a row and
        ' Count - 1 is never negative.
        ListView1.Items.Item(ListView1.Items.Count - 1).Selected = True
        ' Giving the list focus makes the selected last row show as highlighted.
        ListView1.Select()
    End Sub
End Class
