''' <summary>
''' ComboBox, deren SelectedItem einen Wert, der nicht in der Liste steht, übergeht, wie unter .NET
''' Framework. Mono hebt dabei sonst die Auswahl auf; wb_parm_lesen setzt ComboBox8 mit dem Text
''' von FZSPEED, die *_eintragen mit der Zahl.
''' </summary>
Public Class Auswahlliste
    Inherits ComboBox

    Public Shadows Property SelectedItem As Object
        Get
            Return MyBase.SelectedItem
        End Get
        Set(ByVal value As Object)
            If value Is Nothing OrElse Items.Contains(value) Then MyBase.SelectedItem = value
        End Set
    End Property
End Class
