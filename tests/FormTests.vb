' Drives the program's default instances as a user does: types into Form1, presses Berechnen, reads Form2.
Public Class FormTests

    ''' <summary>
    ''' Holds the text of the last message box that Calculate's timer closed; nothing resets it, so
    ''' a test reads whatever box appeared most recently.
    ''' </summary>
    Private Message As String

    Public Sub New()
        ' Invariant culture makes anything formatted under the current culture use a decimal
        ' point, as the expected strings such as "96.7 °C" do.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
    End Sub

    ' Types the four fields, presses Berechnen and returns Form2; a message box is closed and its text kept in Message.
    Private Function Calculate(pressure As String, height As String, temperature As String, barometer As String) As Form2
        Dim input = Global.Garzeit.My.Forms.Form1
        input.Show()
        input.TextBox1.Text = pressure
        input.TextBox2.Text = height
        input.TextBox3.Text = temperature
        input.TextBox4.Text = barometer
        ' A Windows Forms timer ticks only while a message loop pumps, so if the click opens a
        ' message box, Tick runs inside that box's own loop and can close it, letting PerformClick
        ' return.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms
                                        If box.GetType().Name = "MessageBoxForm" Then
                                            ' Reads the box's private text field by reflection; if
                                            ' the field is absent, GetField returns Nothing and
                                            ' this line throws.
                                            Message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                            box.Close()
                                            ' Stops the loop at once, because closing the box may
                                            ' remove it from OpenForms while that collection is
                                            ' being enumerated.
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        input.Button1.PerformClick()
        ' Disposing stops the timer, so it cannot close a box shown by a later call.
        closer.Dispose()
        ' Returns the default instance, the same Form2 that Button1_Click showed.
        Return Global.Garzeit.My.Forms.Form2
    End Function

    ' Starts the program as its start command does, runs steps in its message loop and tells whether it then ended.
    Private Function RunProgram(steps As Action) As Boolean
        ' ended stays True unless a second tick fires: if steps end the message loop, Run returns
        ' before 200 ms more pass.
        Dim ended = True, ticks = 0
        Dim stepper As New Timer With {.Interval = 200}
        AddHandler stepper.Tick, Sub()
                                     ticks += 1
                                     If ticks = 1 Then
                                         steps()
                                     Else
                                         stepper.Stop()
                                         ended = False
                                         ' Ends the loop anyway so a program that failed to close
                                         ' does not hang the test.
                                         Application.ExitThread()
                                     End If
                                 End Sub
        stepper.Start()
        ' Run starts the application framework with its main form and blocks until its message
        ' loop ends.
        Call New Global.Garzeit.My.MyApplication().Run(New String() {})
        stepper.Dispose()
        Return ended
    End Function

    <Fact>
    Sub Start_shows_Form1_as_main_window()
        Dim shown As Form = Nothing
        Assert.True(RunProgram(Sub()
                                   ' The first open form is the one the framework started as the
                                   ' main window.
                                   shown = Application.OpenForms(0)
                                   shown.Close()
                               End Sub))
        Assert.IsType(Of Form1)(shown)
    End Sub

    <Fact>
    Sub Sea_level_pressure_altitude_and_temperature_give_longer_cooking_time()
        ' The empty barometer field reaches pB as 0 through Val.
        Dim result = Calculate("1013.25", "1000", "15", "")
        Assert.Contains("96.7 °C", result.Label2.Text)
        Assert.Contains("898.7 mbar", result.Label2.Text)
        Assert.Contains("488.9   auf:   474.8", result.Label3.Text)
        Assert.Contains("Die Garzeit verlängert sich!", result.Label3.Text)
        result.Close()
    End Sub

    <Fact>
    Sub Barometer_reading_after_closing_the_result_gives_new_result()
        ' The first result is closed before the same inputs are sent again with a barometer
        ' reading.
        Calculate("1013.25", "1000", "15", "").Close()
        Dim result = Calculate("1013.25", "1000", "15", "1100")
        Assert.Contains("102.3 °C", result.Label2.Text)
        Assert.Contains("488.9   auf:   498.6", result.Label3.Text)
        Assert.Contains("Die Garzeit verringert sich!", result.Label3.Text)
        result.Close()
    End Sub

    <Fact>
    Sub Pressure_outside_the_boiling_line_shows_message()
        ' 3000 m at 0 °C is expected to fall outside the boiling line, so the box's text is
        ' checked, not the labels.
        Calculate("1013.25", "3000", "0", "").Close()
        Assert.Equal("Sie sind außerhalb des Bereichs der Berechnung", Message)
    End Sub

    <Fact>
    Sub Schliesse_Programm_closes_both_windows_and_ends_program()
        Dim result As Form2 = Nothing
        Assert.True(RunProgram(Sub()
                                   result = Calculate("1013.25", "0", "15", "")
                                   ' This button is expected to close both windows, which ends Run
                                   ' before the stepper's second tick.
                                   result.Button1.PerformClick()
                               End Sub))
        Assert.True(result.IsDisposed)
    End Sub

    <Fact>
    Sub Each_band_of_the_boiling_line_uses_its_own_slope_and_start()
        ' Each pair is a barometer reading and the boiling temperature expected for it.
        Dim bands = {("752", "91.9"), ("813", "93.9"), ("874", "95.9"), ("906", "96.9"),
                     ("976", "98.9"), ("1047", "100.9"), ("1124", "102.9"), ("1205", "104.9")}
        For Each band In bands
            ' The other three fields are empty, so Val turns them into 0.
            Dim result = Calculate("", "", "", band.Item1)
            Assert.Contains(" " & band.Item2 & " °C", result.Label2.Text)
            result.Close()
        Next
    End Sub
End Class
