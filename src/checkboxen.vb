''' <summary>
''' Sets each checkbox on Oberfläche from the text of its matching text box, with one parameterless
''' Sub per pair. Each Sub reads the current text and overwrites the checkbox with Checked or
''' Unchecked. The bewerten Subs decide by comparing the text as a string against "0". The FW, POL,
''' RD and sonst Subs first convert the text to a Double and decide by its sign. They fall back to
''' the same string comparison when anything inside their Try raises an exception. No state is kept
''' between calls, so the order in which callers run these Subs does not change any result.
''' </summary>
Module checkboxen

    ''' <summary>
    ''' Decides CheckBox100 from TextBox100 alone. The checkbox is overwritten on every call, so a
    ''' state set by hand is replaced as soon as this runs.
    ''' </summary>
    Public Sub bewerten100()
        ' This compares strings, not numbers. Under the default Option Compare Binary, characters
        ' are ordered by code, and a longer text that begins with "0" sorts after "0". So "5",
        ' "12", "0.5", "00" and "abc" all count as greater, while "", "0", "-5" and " 5" (with a
        ' leading space) do not.
        If Oberfläche.TextBox100.Text > "0" Then
            ' Reached for any text sorting after "0", including non-numeric entries and zero
            ' written as "0.0" or "00".
            Oberfläche.CheckBox100.CheckState = CheckState.Checked
        Else
            ' Reached for an empty box, for exactly "0", and for text whose first character sorts
            ' below "0", such as a minus sign or a space.
            Oberfläche.CheckBox100.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same string rule as bewerten100, for TextBox101 and CheckBox101. No number is parsed, so
    ''' "0,0" still checks the box because it is longer than "0".
    ''' </summary>
    Public Sub bewerten101()
        If Oberfläche.TextBox101.Text > "0" Then
            Oberfläche.CheckBox101.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox101.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 102 pair. Text whose first character is a digit from 1 to 9 always checks
    ''' the box, whatever follows it.
    ''' </summary>
    Public Sub bewerten102()
        If Oberfläche.TextBox102.Text > "0" Then
            Oberfläche.CheckBox102.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox102.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 103 pair. Text starting with "0" checks the box only when more characters
    ''' follow, so "07" checks it and "0" does not.
    ''' </summary>
    Public Sub bewerten103()
        If Oberfläche.TextBox103.Text > "0" Then
            Oberfläche.CheckBox103.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox103.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 104 pair. Both "-1" and "+1" leave the box unchecked, because both sign
    ''' characters sort below the digit 0.
    ''' </summary>
    Public Sub bewerten104()
        If Oberfläche.TextBox104.Text > "0" Then
            Oberfläche.CheckBox104.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox104.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 105 pair. Letters sort above digits in a binary comparison, so text
    ''' beginning with a letter, such as "x" or "A", checks the box.
    ''' </summary>
    Public Sub bewerten105()
        If Oberfläche.TextBox105.Text > "0" Then
            Oberfläche.CheckBox105.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox105.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 106 pair. A string comparison cannot fail on non-numeric text, so unlike
    ''' FW1 this Sub has no Try.
    ''' </summary>
    Public Sub bewerten106()
        If Oberfläche.TextBox106.Text > "0" Then
            Oberfläche.CheckBox106.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox106.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 107 pair. An empty TextBox107 compares as less than "0" and unchecks the
    ''' box.
    ''' </summary>
    Public Sub bewerten107()
        If Oberfläche.TextBox107.Text > "0" Then
            Oberfläche.CheckBox107.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox107.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 108 pair. A value with a leading space, such as " 3", unchecks the box
    ''' because the space sorts below "0".
    ''' </summary>
    Public Sub bewerten108()
        If Oberfläche.TextBox108.Text > "0" Then
            Oberfläche.CheckBox108.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox108.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 109 pair. A decimal with a leading zero, like "0.25", checks the box
    ''' because it shares the first character of "0" and is longer.
    ''' </summary>
    Public Sub bewerten109()
        If Oberfläche.TextBox109.Text > "0" Then
            Oberfläche.CheckBox109.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox109.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 110 pair. The comparison never evaluates the text as a number, so "0.000"
    ''' checks the box even though it names zero.
    ''' </summary>
    Public Sub bewerten110()
        If Oberfläche.TextBox110.Text > "0" Then
            Oberfläche.CheckBox110.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox110.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the 111 pair. Only TextBox111 is consulted, and only CheckBox111 is written.
    ''' </summary>
    Public Sub bewerten111()
        If Oberfläche.TextBox111.Text > "0" Then
            Oberfläche.CheckBox111.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox111.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Last of the bewerten Subs. A change to the comparison rule has to be made in each of the
    ''' thirteen Subs from bewerten100 to here.
    ''' </summary>
    Public Sub bewerten112()
        If Oberfläche.TextBox112.Text > "0" Then
            Oberfläche.CheckBox112.CheckState = CheckState.Checked
        Else
            Oberfläche.CheckBox112.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Decides CheckBoxFW1 by numeric value when TextBoxFW1 holds a number, and by the bewerten
    ''' string rule otherwise. "0.0" converts to 0 and unchecks the box, where bewerten100 would
    ''' check it. "-4" converts and unchecks it. "" fails to convert, falls back, and is not above
    ''' "0", so the box ends unchecked. "abc" fails to convert and, sorting above "0", checks the
    ''' box.
    ''' </summary>
    Public Sub FW1()

        ' The Try covers both the conversion and the CheckState assignments. An exception from
        ' either lands in the Catch, which recomputes the state from the raw text.
        Try
            ' Declared inside the Try, so wert is out of scope in the Catch, and the fallback has
            ' to work on the text itself.
            Dim wert As Double
            ' An implicit String-to-Double conversion, which compiles only with Option Strict Off.
            ' It follows the Visual Basic CDbl rules, reading the text with the current culture's
            ' separators. It throws InvalidCastException for text that is not a number, including
            ' an empty box.
            wert = Oberfläche.TextBoxFW1.Text
            ' Only values strictly above zero check the box; 0 and every negative number uncheck
            ' it.
            If wert > 0 Then
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            ' Reached when the text is not a number. It applies the same binary string comparison
            ' as bewerten100, so text starting with a letter checks the box and an empty box
            ' unchecks it.
            If Oberfläche.TextBoxFW1.Text > "0" Then
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW2 and CheckBoxFW2.
    ''' </summary>
    Public Sub FW2()

        Try
            Dim wert As Double
            ' When TextBoxFW2 holds "0", the conversion succeeds with 0 and the box is unchecked
            ' here, so the string comparison below is never used for it.
            wert = Oberfläche.TextBoxFW2.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxFW2.Text > "0" Then
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW3 and CheckBoxFW3.
    ''' </summary>
    Public Sub FW3()

        Try
            Dim wert As Double
            ' A negative entry converts and unchecks CheckBoxFW3 directly; only text that fails to
            ' convert reaches the comparison in the Catch.
            wert = Oberfläche.TextBoxFW3.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            ' Any exception is caught, not only a failed conversion. The failure is swallowed
            ' without any message, and the checkbox is set from the text instead.
            If Oberfläche.TextBoxFW3.Text > "0" Then
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW4 and CheckBoxFW4.
    ''' </summary>
    Public Sub FW4()

        Try
            Dim wert As Double
            ' Text mixing digits and letters, like "5kg", fails to convert. It then checks
            ' CheckBoxFW4 in the Catch, because "5" sorts above "0".
            wert = Oberfläche.TextBoxFW4.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxFW4.Text > "0" Then
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW5 and CheckBoxFW5.
    ''' </summary>
    Public Sub FW5()

        Try
            Dim wert As Double
            ' Only CheckBoxFW5 changes. TextBoxFW5 is read but never corrected or cleared, even
            ' when its text is not a number.
            wert = Oberfläche.TextBoxFW5.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxFW5.Text > "0" Then
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW6 and CheckBoxFW6.
    ''' </summary>
    Public Sub FW6()

        Try
            Dim wert As Double
            ' Entries such as "00" or "0.0" convert to 0 and uncheck CheckBoxFW6, whereas the
            ' bewerten Subs would check the box for them.
            wert = Oberfläche.TextBoxFW6.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxFW6.Text > "0" Then
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW7 and CheckBoxFW7.
    ''' </summary>
    Public Sub FW7()

        Try
            Dim wert As Double
            ' A small positive value such as "0.01" converts to a number above zero and checks
            ' CheckBoxFW7.
            wert = Oberfläche.TextBoxFW7.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxFW7.Text > "0" Then
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW8 and CheckBoxFW8.
    ''' </summary>
    Public Sub FW8()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxFW8.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            ' For non-numeric text the decision matches bewerten100's, so "n/a" checks CheckBoxFW8
            ' because "n" sorts above "0".
            If Oberfläche.TextBoxFW8.Text > "0" Then
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxFW9 and CheckBoxFW9.
    ''' </summary>
    Public Sub FW9()

        Try
            Dim wert As Double
            ' The conversion runs again on every call and nothing is cached, so CheckBoxFW9
            ' reflects the text as it is at that moment.
            wert = Oberfläche.TextBoxFW9.Text
            If wert > 0 Then
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxFW9.Text > "0" Then
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxPOL1 and CheckBoxPOL1. POL2 to POL24
    ''' follow below in the same shape, so a change to the rule must be repeated in each of them.
    ''' </summary>
    Public Sub POL1()

        Try
            Dim wert As Double
            ' With "3" this converts to 3.0 and checks CheckBoxPOL1. With "" it throws, and the
            ' fallback unchecks the box.
            wert = Oberfläche.TextBoxPOL1.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL1.Text > "0" Then
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL2 pair: "0" converts to 0 and unchecks CheckBoxPOL2 without entering the Catch.
    ''' </summary>
    Public Sub POL2()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL2.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL2.Text > "0" Then
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL3 pair: "-7" converts to a negative number and unchecks CheckBoxPOL3 through the numeric
    ''' path.
    ''' </summary>
    Public Sub POL3()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL3.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL3.Text > "0" Then
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL4 pair: a non-numeric value such as "x" reaches the Catch and checks CheckBoxPOL4,
    ''' because "x" sorts above "0".
    ''' </summary>
    Public Sub POL4()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL4.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL4.Text > "0" Then
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL5 pair: an empty TextBoxPOL5 fails to convert, and the string fallback then leaves
    ''' CheckBoxPOL5 unchecked.
    ''' </summary>
    Public Sub POL5()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL5.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL5.Text > "0" Then
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL6 pair: "12" converts to 12 and checks CheckBoxPOL6 through the numeric path.
    ''' </summary>
    Public Sub POL6()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL6.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL6.Text > "0" Then
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL7 pair: "0.0" converts to zero and leaves CheckBoxPOL7 unchecked.
    ''' </summary>
    Public Sub POL7()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL7.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL7.Text > "0" Then
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL8 pair: "+2" converts to 2 and checks CheckBoxPOL8. The string rule alone would uncheck
    ''' it, because "+" sorts below "0".
    ''' </summary>
    Public Sub POL8()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL8.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL8.Text > "0" Then
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL9 pair: the Sub takes no parameters and returns nothing, so its only effect is the new
    ''' state of CheckBoxPOL9.
    ''' </summary>
    Public Sub POL9()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL9.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL9.Text > "0" Then
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL10 pair: both branches set CheckBoxPOL10 to Checked or Unchecked, never to Indeterminate.
    ''' </summary>
    Public Sub POL10()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL10.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL10.Text > "0" Then
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL11 pair: "1/2" fails to convert and checks CheckBoxPOL11 through the fallback, since "1"
    ''' sorts above "0".
    ''' </summary>
    Public Sub POL11()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL11.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL11.Text > "0" Then
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL12 pair: an exception while setting CheckBoxPOL12 inside the Try is also caught, and the
    ''' Catch then sets the box again from the text.
    ''' </summary>
    Public Sub POL12()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL12.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL12.Text > "0" Then
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL13 pair: "0" and "" both end unchecked, the first through the numeric path and the second
    ''' through the fallback.
    ''' </summary>
    Public Sub POL13()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL13.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL13.Text > "0" Then
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL14 pair: the threshold is zero itself, so "0.001" checks CheckBoxPOL14 and "0" does not.
    ''' </summary>
    Public Sub POL14()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL14.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL14.Text > "0" Then
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL15 pair: letters-only text checks CheckBoxPOL15 through the fallback, so any word entered
    ''' in TextBoxPOL15 marks it.
    ''' </summary>
    Public Sub POL15()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL15.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL15.Text > "0" Then
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL16 pair: "-0" converts to zero, which is not above zero, so CheckBoxPOL16 is unchecked.
    ''' </summary>
    Public Sub POL16()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL16.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL16.Text > "0" Then
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL17 pair: "07" converts to 7 and checks the box, the same outcome the string rule would
    ''' give.
    ''' </summary>
    Public Sub POL17()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL17.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL17.Text > "0" Then
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL18 pair: the Try and the Catch each name TextBoxPOL18 and CheckBoxPOL18, so renaming
    ''' either control means editing both blocks.
    ''' </summary>
    Public Sub POL18()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL18.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL18.Text > "0" Then
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL19 pair: the sign alone decides, so "-0.5" unchecks CheckBoxPOL19 and "0.5" checks it.
    ''' </summary>
    Public Sub POL19()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL19.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL19.Text > "0" Then
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL20 pair: an empty text box goes through the exception path on every call, because
    ''' converting "" to Double fails.
    ''' </summary>
    Public Sub POL20()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL20.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL20.Text > "0" Then
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL21 pair: "5" checks CheckBoxPOL21 directly; once the conversion succeeds, the fallback
    ''' comparison is not used.
    ''' </summary>
    Public Sub POL21()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL21.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL21.Text > "0" Then
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL22 pair: "+1" checks CheckBoxPOL22 through the conversion, even though "+" sorts below
    ''' "0" in the fallback comparison.
    ''' </summary>
    Public Sub POL22()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL22.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL22.Text > "0" Then
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' POL23 pair: "00" converts to 0 and unchecks CheckBoxPOL23.
    ''' </summary>
    Public Sub POL23()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL23.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL23.Text > "0" Then
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Last of the POL Subs: "abc" in TextBoxPOL24 fails to convert and checks CheckBoxPOL24
    ''' through the fallback.
    ''' </summary>
    Public Sub POL24()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxPOL24.Text
            If wert > 0 Then
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxPOL24.Text > "0" Then
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxRD1 and CheckBoxRD1. RD2 to RD6 repeat it
    ''' for their own controls.
    ''' </summary>
    Public Sub RD1()

        Try
            Dim wert As Double
            ' A numeric TextBoxRD1 is decided by sign alone: "2" checks CheckBoxRD1 and "-2"
            ' unchecks it.
            wert = Oberfläche.TextBoxRD1.Text
            If wert > 0 Then
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxRD1.Text > "0" Then
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' RD2 pair: an empty TextBoxRD2 fails to convert and, since "" sorts below "0", unchecks
    ''' CheckBoxRD2.
    ''' </summary>
    Public Sub RD2()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxRD2.Text
            If wert > 0 Then
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxRD2.Text > "0" Then
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' RD3 pair: "0" converts to zero and unchecks CheckBoxRD3 without reaching the Catch.
    ''' </summary>
    Public Sub RD3()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxRD3.Text
            If wert > 0 Then
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxRD3.Text > "0" Then
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' RD4 pair: text like "x1" fails to convert and checks CheckBoxRD4, because "x" sorts above
    ''' "0".
    ''' </summary>
    Public Sub RD4()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxRD4.Text
            If wert > 0 Then
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxRD4.Text > "0" Then
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' RD5 pair: "-3" converts and unchecks CheckBoxRD5; the Catch is never entered for it.
    ''' </summary>
    Public Sub RD5()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxRD5.Text
            If wert > 0 Then
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxRD5.Text > "0" Then
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' RD6 pair: "0.5" converts to a positive value and checks CheckBoxRD6.
    ''' </summary>
    Public Sub RD6()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxRD6.Text
            If wert > 0 Then
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxRD6.Text > "0" Then
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same numeric-then-string rule as FW1, for TextBoxSonstige1 and CheckBoxSonstige1. sonst2 to
    ''' sonst4 repeat it for their own controls.
    ''' </summary>
    Public Sub sonst1()

        Try
            Dim wert As Double
            ' "4" in TextBoxSonstige1 converts and checks CheckBoxSonstige1, while "" ends in the
            ' Catch and unchecks it.
            wert = Oberfläche.TextBoxSonstige1.Text
            If wert > 0 Then
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxSonstige1.Text > "0" Then
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Pairs TextBoxSonstige2 with CheckBoxSonstige2. A negative number unchecks the box through
    ''' the numeric path.
    ''' </summary>
    Public Sub sonst2()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxSonstige2.Text
            If wert > 0 Then
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxSonstige2.Text > "0" Then
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Pairs TextBoxSonstige3 with CheckBoxSonstige3. Non-numeric text starting with a letter
    ''' checks the box through the fallback.
    ''' </summary>
    Public Sub sonst3()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxSonstige3.Text
            If wert > 0 Then
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxSonstige3.Text > "0" Then
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Pairs TextBoxSonstige4 with CheckBoxSonstige4 and is the last Sub in the module. "0" leaves
    ''' the box unchecked.
    ''' </summary>
    Public Sub sonst4()

        Try
            Dim wert As Double
            wert = Oberfläche.TextBoxSonstige4.Text
            If wert > 0 Then
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Unchecked
            End If
        Catch e As Exception
            If Oberfläche.TextBoxSonstige4.Text > "0" Then
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Unchecked
            End If
        End Try

    End Sub

End Module
