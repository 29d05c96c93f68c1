' Copies three rating upper limits between text boxes 7, 8 and 9 on Oberfläche and the value
' attributes of the UpperLimitEasy, UpperLimitMedium and UpperLimitHard elements in the XML file
' at fp_Pfad_speichern. speichern_test writes the boxes into the file through the module-level
' doc, and laden_test reads them back into the same boxes.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System.Xml.Linq
Imports System


Partial Module Einsatz

    Public Sub speichern_test()
        doc.Load(fp_Pfad_speichern)
        ' The // path matches at any depth, so every matching element gets the same text, and each
        ' one needs a value attribute.
        For Each knoten As XmlNode In doc.SelectNodes("//Rating/UpperLimitEasy")
            knoten.Attributes("value").Value = Oberfläche.TextBox7.Text
        Next
        For Each knoten As XmlNode In doc.SelectNodes("//Rating/UpperLimitMedium")
            knoten.Attributes("value").Value = Oberfläche.TextBox8.Text
        Next
        For Each knoten As XmlNode In doc.SelectNodes("//Rating/UpperLimitHard")
            knoten.Attributes("value").Value = Oberfläche.TextBox9.Text
        Next

        ' Saving to the path that was loaded keeps the rest of the file's content as it was.
        doc.Save(fp_Pfad_speichern)
    End Sub

    Public Sub laden_test()
        ' Loading reads fp_Pfad_speichern, the file speichern_test writes. This local doc hides the
        ' module-level one. Only Rating elements directly under the root are read.
        Dim doc As XElement = XElement.Load(fp_Pfad_speichern)

        Dim UpperLimitEasy As IEnumerable(Of XAttribute) = doc.Elements("Rating").Elements("UpperLimitEasy").Attributes("value")

        ' With several matches the last value stays in the box; with none, the box keeps its
        ' current text.
        For Each Wert As XAttribute In UpperLimitEasy
            MsgBox(Wert.Value)
            Oberfläche.TextBox7.Text = Wert.Value
        Next

        Dim UpperLimitMedium As IEnumerable(Of XAttribute) = doc.Elements("Rating").Elements("UpperLimitMedium").Attributes("value")

        For Each Wert As XAttribute In UpperLimitMedium

            Oberfläche.TextBox8.Text = Wert.Value
        Next

        Dim UpperLimitHard As IEnumerable(Of XAttribute) = doc.Elements("Rating").Elements("UpperLimitHard").Attributes("value")

        For Each Wert As XAttribute In UpperLimitHard
            Oberfläche.TextBox9.Text = Wert.Value
        Next
    End Sub
End Module
