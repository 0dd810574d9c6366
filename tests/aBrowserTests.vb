Imports System.Windows.Forms
Imports Xunit

Public Class aBrowserTests

    ''' <summary>
    ''' Pumps the message loop in 10 ms steps until the condition holds or 10 seconds pass; a
    ''' timeout returns quietly and leaves the failure to the assertions.
    ''' </summary>
    Private Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Public Sub ClockShowsTheTimeOfDayWithoutDate()
        Using clock As New aClock()
            clock.Show()
            ' Waits for code to overwrite the label's designer text.
            PumpUntil(Function() clock.Label1.Text <> "Label1")
            Dim shown As Date = CDate(clock.Label1.Text)
            ' CDate on a time-only string gives the date 1/1/0001.
            Assert.Equal(Date.MinValue, shown.Date)
            Assert.InRange((Now.TimeOfDay - shown.TimeOfDay).TotalSeconds, 0, 5)
        End Using
    End Sub

    <Fact>
    Public Sub NoteKeepsWhatSaveSavedAndNothingElse()
        Dim note As New aNote()
        note.Show()
        note.TextBox1.Text = "first" & vbCrLf & "second"
        note.Button1.PerformClick()
        ' Text typed after the click must not reach the reopened note.
        note.TextBox1.Text = "not saved"
        note.Close()
        Using reopened As New aNote()
            reopened.Show()
            Assert.Equal("first" & vbCrLf & "second", reopened.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartOpensBothWindowsAndEndsAfterTheLastSavingTheNote()
        Dim saved As String = "kept " & Now.Ticks
        Dim openAtStart As String = "", openAfterClockClosed As String = ""
        ' This Windows Forms timer ticks inside the message loop that the entry point runs.
        Dim steps As New Timer With {.Interval = 200}
        AddHandler steps.Tick,
            Sub()
                Dim names As String = String.Join(",", From f As Form In Application.OpenForms Select f.Name Order By Name)
                ' The first tick records the open windows and closes the clock; the second saves
                ' through the remaining note and closes it.
                If openAtStart = "" Then
                    openAtStart = names
                    Application.OpenForms("aClock").Close()
                Else
                    steps.Stop()
                    openAfterClockClosed = names
                    Dim note As aNote = Application.OpenForms("aNote")
                    note.TextBox1.Text = saved
                    note.Button1.PerformClick()
                    note.Close()
                End If
            End Sub
        steps.Start()
        ' Blocks until the app's message loop ends.
        GetType(aClock).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.Equal("aClock,aNote", openAtStart)
        Assert.Equal("aNote", openAfterClockClosed)
        Assert.Equal(saved, New Global.aBrowser.My.MySettings().Text)
    End Sub
End Class
