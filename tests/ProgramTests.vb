' Start, Query, Query Code Details and Close: the program as a user runs it, through its own start and
' its form's buttons.
Public Class ProgramTests

    ' Runs the program's own start, My.MyApplication, calls check with its main window once that is
    ' shown, closes the window if check left it open, and tells whether the program then ended.
    Private Shared Function RunProgram(check As Action(Of MainForm)) As Boolean
        Dim failure As Exception = Nothing
        ' The program runs on its own thread so that the test thread can wait on it with a time
        ' limit; anything it throws is kept in failure and rethrown on the test thread.
        Dim program As New Threading.Thread(
            Sub()
                ' A Windows Forms timer ticks on the thread that created it, and only once that
                ' thread pumps messages, so the ticks start when Run begins the message loop and
                ' then poll every 100 ms until the main window is visible.
                Dim timer As New Timer With {.Interval = 100}
                AddHandler timer.Tick,
                    Sub()
                        Dim form = Application.OpenForms.OfType(Of MainForm)().FirstOrDefault()
                        If form Is Nothing OrElse Not form.Visible Then Return
                        ' The timer is stopped before check runs, so that check runs just once and
                        ' later ticks can't call it again while it is still running.
                        timer.Stop()
                        Try
                            check(form)
                        Catch ex As Exception
                            failure = ex
                        Finally
                            ' Closing here is skipped when check has already closed and disposed
                            ' the form.
                            If Not form.IsDisposed Then form.Close()
                        End Try
                    End Sub
                timer.Start()
                Try
                    Call New My.MyApplication().Run(New String() {})
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        ' As a background thread, a program that never ends can't keep the test process alive
        ' after Join gives up.
        program.IsBackground = True
        ' Windows Forms needs a single-threaded apartment on the thread that runs its message
        ' loop.
        program.SetApartmentState(Threading.ApartmentState.STA)
        program.Start()
        ' Join waits at most 90 seconds and returns False if the program is still running, which
        ' every test asserts against.
        Dim ended = program.Join(90000)
        ' A failure is rethrown even when the program ended normally, so a failed assertion inside
        ' check fails the test.
        If failure IsNot Nothing Then Throw failure
        Return ended
    End Function

    <Fact>
    Sub StartShowsTheMainWindowWithNpiSelected()
        Assert.True(RunProgram(Sub(form) Assert.Equal(0, form.comboType.SelectedIndex)))
    End Sub

    <Fact>
    Sub CloseButtonEndsTheProgram()
        Dim closed As MainForm = Nothing
        Assert.True(RunProgram(Sub(form)
                                   closed = form
                                   form.Button1.PerformClick()
                               End Sub))
        ' The form was captured inside check and is inspected only after the program thread has
        ' finished.
        Assert.True(closed.IsDisposed)
    End Sub

    <Fact>
    Sub QueryListsTheMatchingCodesOnce()
        Assert.True(RunProgram(
            Sub(form)
                form.Button2.PerformClick()
                ' A second click must replace the first results, not add to them: one "Code: "
                ' splits the text into two pieces, so the count comes out as 1.
                form.Button2.PerformClick()
                Dim text = form.textResults.Text
                Assert.Equal(1, text.Split({"Code: "}, StringSplitOptions.None).Length - 1)
                Assert.Contains("Code: 1043248818" & Environment.NewLine & "    [NPI] = 1043248818" & Environment.NewLine, text)
                Assert.Contains("    [LastName] = DOE" & Environment.NewLine, text)
                ' Jane Doe's record has an empty OtherOrganizationName, which is not shown.
                Assert.DoesNotContain("[OtherOrganizationName]", text)
            End Sub))
    End Sub

    <Fact>
    Sub QueryCodeDetailsShowsTheCodeOfTheSelectedType()
        Assert.True(RunProgram(
            Sub(form)
                form.comboType.SelectedIndex = 4
                form.textCode.Text = "207Q00000X"
                form.Button3.PerformClick()
                ' The whole text is compared, so the separator line, the field order and the
                ' trailing blank line all matter.
                Assert.Equal("=======================================" & Environment.NewLine &
                             "Code: 207Q00000X" & Environment.NewLine &
                             "    [Grouping] = Allopathic & Osteopathic Physicians" & Environment.NewLine &
                             "    [Classification] = Family Medicine" & Environment.NewLine & Environment.NewLine,
                             form.textCodeDetails.Text)
            End Sub))
    End Sub
End Class
