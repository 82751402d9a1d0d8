''' <summary>
''' On load, the form takes pB or, failing that, a pressure derived from pM, altitude H and
''' temperature T. It maps that pressure through eight linear pressure bands, with slopes from the
''' shared array a, to a boiling temperature. It then shows the temperature together with the water
''' enthalpy at that temperature compared against 100 °C. Pressures outside 700 to 1208 mbar close
''' the form instead.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Label4.Text =
"Die Garzeit wird sich aufgrund niedrigerer TemperaturWerte als 100°C verlängern" & vbNewLine &
"bzw. höherer TemperaturWerte verringern.  Aber es erscheint uns unmöglich dafür" & vbNewLine &
"einen rechnerischen Ansatz zu definieren. " & vbNewLine &
"Man bedenke, dass die Siedelinie, also die Kurve Temp. vs. Druck, auch nur eine" & vbNewLine &
"empirisch ermittelte ist." & vbNewLine &
"So sind auch unsere Wert mit einem Fehler behaftet, die wir die Siedelinie nur grob nachgebildet haben." & vbNewLine &
"Aber vielleicht inspiriert Sie ja unser Programm, ein Kochstudio einzurichten," & vbNewLine &
"um die fehlenden Erfahrungen zu sammeln." & vbNewLine &
"Übrigens, die Zugabe von 1% Salz für Nudelwasser soll die SiedeTemperatur um bis zu 2°C erhöhen!"


        ''''' WertSiedelinie zuweisen 
        a(1) = 27.4 : a(2) = 29.4 : a(3) = 31.15 : a(4) = 32.15 : a(5) = 34.1 : a(6) = 35.75 : a(7) = 38.35 : a(8) = 40.65

        ''' Wenn Barometer-Druck angegeben, nach NN umrechnen
        If pB = 0 Then
            ' The barometric height formula scales pM by H / T; T must not be zero, and H = 0
            ' leaves p equal to pM.
            p = pM * (1 - 0.0065 * H / T) ^ (5.255)
        Else
            p = pB
        End If

        'Wenn der Druck größer pmax oder kleiner pmin ist eine Error-msg ausgeben
        ' Wert des term b ist zuzuweisen 
        'Die Siedetemperatur ist zu ermitteln
        '''''''  1. Bereich
        If p < 756.6 And p >= 700 Then
            b = a(1)
            ' Each band adds (p minus its lower bound) / b degrees to its base temperature, so b
            ' is mbar per degree.
            TS = 90 + (p - 700) / b
        End If

        '   Wert des term b ist zuzuweisen
        '    2. Bereich
        If p < 815.4 And p >= 756.6 Then
            b = a(2)
            TS = 92 + (p - 756.6) / b
        End If

        '''''''' 3. Bereich

        If p < 877.7 And p >= 815.4 Then
            b = a(3)
            TS = 94 + (p - 815.4) / b
        End If

        '''''' 4. Bereich
        If p < 910.3 And p >= 877.7 Then
            b = a(4)
            TS = 96 + (p - 877.7) / b
        End If

        '''' 5. Bereich
        If p < 978.5 And p >= 910.3 Then
            b = a(5)
            TS = 97 + (p - 910.3) / b
        End If


        ' 6. Bereich
        If p < 1050.1 And p >= 978.5 Then
            b = a(6)
            ' Example: 1013.25 mbar gives 99 + 34.75 / 35.75 ≈ 99.97 °C.
            TS = 99 + (p - 978.5) / b
        End If


        '''' 7. Bereich
        If p < 1126.7 And p >= 1050 Then
            ' Between 1050 and 1050.1, bands 6 and 7 both match, and this later assignment decides
            ' TS.
            b = a(7)
            TS = 101 + (p - 1050) / b
        End If
        '''''' 8. Bereich
        If p <= 1208 And p >= 1126.7 Then
            b = a(8)
            TS = 103 + (p - 1126.7) / b
        End If
        ''''' Überprüfe ob der Bereich im program abgearbeitet werden kann
        If p > 1208 Or p < 700 Then
            ' This is checked after the bands; closing and exiting here skips the enthalpy and
            ' label updates.
            MsgBox("Sie sind außerhalb des Bereichs der Berechnung")
            Close()
            Exit Sub
        End If


        EnthalpieW0 = 488.88
        ' Adds 4.2 kJ/kg per degree above 100 °C and subtracts it below; at 99.97 °C the result
        ' shows as 488.8.
        EnthalpieW1 = EnthalpieW0 - (100 - TS) * 4.2
        Label2.Text = " Die Siedetempertur beträgt: " + Format(TS, "##.#") + " °C" & vbNewLine &
             "bei einem absoluten Druck von: " + Format(p, "#,###.0") + " mbar"
        ' True only when TS is below 100 °C; exactly 100 °C takes the else branch.
        If EnthalpieW0 > EnthalpieW1 Then
            Label3.Text = " Die Enthalpie des Wassers hat sich verringert von:   " + Format(EnthalpieW0, "#,###.#") +
                           "   auf:   " + Format(EnthalpieW1, "#,###.#") + " in kJ/kg" & vbNewLine &
                           "Die Garzeit verlängert sich!"
        Else
            Label3.Text = " Die Enthalpie des Wassers hat sich vergrößert von:   " + Format(EnthalpieW0, "#,###.#") +
                           "   auf:   " + Format(EnthalpieW1, "#,###.#") + " in kJ/kg" & vbNewLine &
                            "Die Garzeit verringert sich!"
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Form1 is closed through its default instance before this form closes itself.
        Form1.Close()
        Close()

    End Sub
End Class
