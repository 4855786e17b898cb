Imports System.Windows.Forms
Imports Xunit

' Each test starts Form1 as the program does, on the board stand-in with two cards of its ID.
Public Class Form1Tests

    ''' <summary>
    ''' Two of the three entries share the form's card ID, so two boards are found, numbered 0 and
    ''' 1.
    ''' </summary>
    Public Sub New()
        Environment.SetEnvironmentVariable("PIODA_CARDS", "800400,800500,800400")
    End Sub

    <Fact>
    Public Sub StartShowsTheBoardsAndTheirRange()
        Using form As New Form1()
            form.Show()
            Assert.Equal("2", form.eTotalBoards.Text)
            Assert.Equal(1, form.nudActive.Maximum)
            Assert.True(form.btnActive.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ActiveListsEachInterruptUntilStopThenTheCount()
        ' After 300 ms the stopper clicks Active a second time to end the interrupt run. It stops
        ' itself first so it fires only once.
        Using form As New Form1(), stopper As New Timer With {.Interval = 300}
            form.Show()
            form.nudActive.Value = 1
            AddHandler stopper.Tick,
                Sub()
                    stopper.Stop()
                    form.btnActive.PerformClick()
                End Sub
            stopper.Start()
            form.btnActive.PerformClick()

            Dim items = form.List1.Items.Cast(Of String)().ToList()
            Dim events = items.FindAll(Function(item) item.EndsWith("Got Event !!")).Count
            Assert.True(events > 0)
            ' Each listed event follows a wait, so the two counts match.
            Assert.Equal(events, items.FindAll(Function(item) item.EndsWith("Wait Event .....")).Count)
            Dim counter = items(items.Count - 2)
            Assert.Equal({"Stop Interrupt!!", counter, "end"}, items.Skip(items.Count - 3))
            Assert.StartsWith("Interrupt Counter:", counter)
            ' Substring(18) skips the 18 characters of "Interrupt Counter:". The count may exceed
            ' the listed events but not fall below them.
            Assert.True(CInt(Val(counter.Substring(18))) >= events)
            Assert.Equal("Active", form.btnActive.Text)
            Assert.True(form.btnExit.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ActiveOnABoardThatIsGoneListsTheBaseAddressError()
        Using form As New Form1()
            form.Show()
            ' This is changed after start-up, so the click finds no board and gets base address 0,
            ' which the list reports as an error.
            Environment.SetEnvironmentVariable("PIODA_CARDS", "800500")
            form.btnActive.PerformClick()
            Assert.Equal({"Get Base-Address Error !!"}, form.List1.Items.Cast(Of String)())
        End Using
    End Sub
End Class
