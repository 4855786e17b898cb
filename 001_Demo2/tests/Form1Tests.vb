Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Each test starts Form1 as the program does, on the board stand-in, and reads what the
' stand-in was sent from the file that PIODA_OUTPUT names.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates the file empty, so each test instance gets its own existing output
    ''' path.
    ''' </summary>
    Private ReadOnly outputFile As String = IO.Path.GetTempFileName()

    Public Sub New()
        ' xUnit builds a new instance for each test, so these process-wide variables are reset
        ' before every test. Two of the three card entries share one ID, which gives the two
        ' boards the start test expects.
        Environment.SetEnvironmentVariable("PIODA_CARDS", "800400,800500,800400")
        Environment.SetEnvironmentVariable("PIODA_OUTPUT", outputFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(outputFile)
    End Sub

    ' Mono keeps the text of a message box and of a shown tooltip in these fields.
    Private Shared Function MessageBoxText(box As Form) As String
        ' The field is read by reflection. If the runtime names it differently, GetField returns
        ' Nothing and GetValue throws, which fails the test.
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    Private Shared Function ToolTipText(toolTip As ToolTip) As String
        Return CType(GetType(ToolTip).GetField("tooltip_window", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(toolTip), Control).Text
    End Function

    ' Shows the form while a timer closes each message box that it opens; returns their texts.
    Private Shared Function ShowClosingMessageBoxes(form As Form) As List(Of String)
        Dim texts As New List(Of String)
        ' The timer ticks on the UI thread. A modal message box runs its own message loop, so
        ' ticks still arrive while Show is blocked inside the form's start-up boxes.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' ToList takes a snapshot because Close removes a box from
                    ' Application.OpenForms while the loop runs.
                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If box IsNot form Then
                            texts.Add(MessageBoxText(box))
                            box.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            ' Show returns only after Load has run, including any message boxes it opened. So
            ' texts is complete before the timer is disposed.
            form.Show()
        End Using
        Return texts
    End Function

    <Fact>
    Public Sub StartShowsTheBoardsOfTheCardIdAndBoardZerosAddress()
        Using form As New Form1()
            Assert.Empty(ShowClosingMessageBoxes(form))
            Assert.Equal("2", form.eTotalBoards.Text)
            Assert.Equal(1, form.vsbActive.Maximum)
            Assert.Equal(0, CInt(Val(form.eSelectBoard.Text)))
            Assert.Equal("D000", form.tbxBaseAddr.Text)
            Assert.True(form.btnActive.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithNoCardShowsTheSearchErrorAndDisablesOutput()
        ' This is set before the form is built, so its start-up search finds no card of its ID and
        ' reports 20, the not-found code.
        Environment.SetEnvironmentVariable("PIODA_CARDS", "800500")
        Using form As New Form1()
            Dim texts = ShowClosingMessageBoxes(form)
            Assert.Equal({"Search Card Error!!" & Chr(13) & "Error Code: 20"}, texts)
            Assert.Equal("0", form.eTotalBoards.Text)
            ' The match is exact on the leading space; the start test reads the same box with Val
            ' instead.
            Assert.Equal(" 0", form.eSelectBoard.Text)
            Assert.False(form.btnActive.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CardTypeFillsTheChannelList()
        Using form As New Form1()
            form.Show()
            Assert.Equal(16, form.cbxChannel.Items.Count)
            ' Before a card type is picked the list holds 16 channels. Index 0 gives 4 and index 1
            ' gives 8, and each refill selects channel 0.
            form.cbCardType.SelectedIndex = 0
            Assert.Equal(4, form.cbxChannel.Items.Count)
            form.cbCardType.SelectedIndex = 1
            Assert.Equal(8, form.cbxChannel.Items.Count)
            Assert.Equal("Channel  7", form.cbxChannel.Items(7))
            Assert.Equal(0, form.cbxChannel.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub VoltageOrCurrentShowsItsRange()
        Using form As New Form1()
            form.Show()
            form.cbVoltCur.SelectedIndex = 1
            Assert.Equal("(0~20mA)", form.lDesc.Text)
            form.cbVoltCur.SelectedIndex = 0
            Assert.Equal("(+/- 10v)", form.lDesc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OutputSendsTheValueToTheActiveBoardAndChannelAndNamesThePins()
        Using form As New Form1()
            form.Show()
            form.cbxChannel.SelectedIndex = 5
            form.btnActive.PerformClick()
            Assert.Equal("How to measure the DA(Voltage) value ?", form.ToolTip1.ToolTipTitle)
            ' Channel 5 in voltage mode maps to CN3 pin 7, with ground on pin 10.
            Assert.Equal("(+) connect with CN3.pin 7,GND(-) connect with CN3.pin10", ToolTipText(form.ToolTip1))

            form.eSelectBoard.Text = "1"
            form.eOut.Text = "12.5"
            form.cbVoltCur.SelectedIndex = 1
            form.cbxChannel.SelectedIndex = 8
            form.btnActive.PerformClick()
            Assert.Equal("How to measure the DA(Current) value ?", form.ToolTip1.ToolTipTitle)
            Assert.Equal("(+) connect with CN3.pin 30,GND(-) connect with CN3.pin29", ToolTipText(form.ToolTip1))

            ' The file holds every line sent over both clicks, 32 in all. The first click, made
            ' without setting eOut, sends 2.5 V; the last line is the second click's.
            Dim lines = IO.File.ReadAllLines(outputFile)
            Assert.Equal(32, lines.Length)
            Assert.Equal("board 0 channel 5 2.5 V", lines(0))
            Assert.Equal("board 1 channel 8 12.5 mA", lines(31))
        End Using
    End Sub
End Class
