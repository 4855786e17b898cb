''' <summary>
''' Drives an analog output board through the PIODA driver from a Windows form. On load the driver
''' is opened and boards are searched; the Output button is enabled only if both calls return 0.
''' Choosing a card type sets wTtlChs to 4, 8 or 16 and refills the channel list. Output then writes
''' the entered value as a voltage or current to the selected board and channel, and shows which
''' connector pins to measure. Exit closes the driver before ending the process.
''' </summary>
Friend Class Form1
    Inherits System.Windows.Forms.Form
    Dim wInitialCode As Short
    Dim wRtn As Short
    Dim wSet As Short
    Dim wTotalBoards As Short
    Dim wSelectBoard As Short
    Dim wTtlChs As Short

    Private Sub cbVoltCur_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbVoltCur.SelectedIndexChanged
        If cbVoltCur.SelectedIndex = 0 Then
            lDesc.Text = "(+/- 10v)"
        Else
            lDesc.Text = "(0~20mA)"
        End If
    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim vData As Single
        Dim wChl As Short
        Dim wPinNum As Short

        ' Val reads the leading number in the text, so empty or non-numeric input becomes board 0
        ' and output value 0.
        wSelectBoard = Val(eSelectBoard.Text)
        vData = Val(eOut.Text)

        For wChl = 0 To wTtlChs - 1
            If cbVoltCur.SelectedIndex = 0 Then
                ' cbVoltCur chooses the call, so vData is taken as volts at index 0 and as
                ' milliamps otherwise.
                PIODA.PIODA_CalVoltage(wSelectBoard, cbxChannel.SelectedIndex, vData)
            Else
                PIODA.PIODA_CalCurrent(wSelectBoard, cbxChannel.SelectedIndex, vData)

            End If
        Next wChl

        If cbVoltCur.SelectedIndex = 0 Then
            ToolTip1.ToolTipTitle = "How to measure the DA(Voltage) value ?"
            ' Integer division skips one pin after every four channels; channel 5 gives 1+5+1 =
            ' pin 7.
            ToolTip1.Show("(+) connect with CN3.pin" & Str(1 + cbxChannel.SelectedIndex + cbxChannel.SelectedIndex \ 4) & ",GND(-) connect with CN3.pin10", Me.btnActive, 40, 40)
        Else
            If cbxChannel.SelectedIndex < 8 Then
                ' Channels 0 to 7 start at pin 20 with the same skip every four; channel 7 gives
                ' 20+7+1 = 28.
                wPinNum = 20 + cbxChannel.SelectedIndex + cbxChannel.SelectedIndex \ 4
            Else
                ' Channel 8 gives pin 30, one past channel 7's pin 28.
                wPinNum = cbxChannel.SelectedIndex + 22
            End If
            ToolTip1.ToolTipTitle = "How to measure the DA(Current) value ?"
            ToolTip1.Show("(+) connect with CN3.pin" & Str(wPinNum) & ",GND(-) connect with CN3.pin29", Me.btnActive, 40, 40)
        End If

    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        wTotalBoards = 0

        btnActive.Text = "Output"

        ' Setting the index fires cbCardType_SelectedIndexChanged, so wTtlChs becomes 16 and the
        ' channel list is filled before the driver is used.
        cbCardType.SelectedIndex = 2
        cbVoltCur.SelectedIndex = 0

        '*******************************************************************************
        'DEMO starts from dll initial, please check dll exist at first
        '            -1   DLL open error
        '            0   Driver Open No error
        '*******************************************************************************
        wInitialCode = PIODA.PIODA_DriverInit()
        If wInitialCode <> 0 Then
            wRtn = MsgBox("Driver Open Error !!!")
            btnActive.Enabled = False
        Else
            btnActive.Enabled = True
            '*******************************************************************************
            'Search the PIO-DA16/DA8/DA4 board from the system
            '            0   FuncNoError  - Function no error
            '            20 DeviceOrFunctionNoFind
            'wTotalBoards return the amount of the PIO-DA16/DA8/DA4 boards.
            '*******************************************************************************
            wRtn = PIODA.PIODA_SearchCard(wTotalBoards, &H800400)
            If (wRtn <> 0) Then
                MsgBox("Search Card Error!!" & Chr(13) & "Error Code:" & Str(wRtn))
                btnActive.Enabled = False
            End If

            eTotalBoards.Text = wTotalBoards
            vsbActive.Minimum = 0
            ' With no boards found, wTotalBoards - 1 is -1, so Max keeps the scroll range at 0 to
            ' 0.
            vsbActive.Maximum = Math.Max(wTotalBoards - 1, 0)
            eSelectBoard.Text = Str(vsbActive.Value)
            cbxChannel.SelectedIndex = 0

            ' wSelectBoard is only assigned in btnActive_Click, so this reads the address of board
            ' 0.
            tbxBaseAddr.Text = Hex(PIODA.PIODA_GetBaseAddress(wSelectBoard))
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The driver is closed first because End stops the process at once without running further
        ' handlers.
        PIODA.PIODA_DriverClose()
        End
    End Sub

    Private Sub cbCardType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCardType.SelectedIndexChanged
        Dim i As Short

        If cbCardType.SelectedIndex = 0 Then
            wTtlChs = 4
        End If

        If cbCardType.SelectedIndex = 1 Then
            wTtlChs = 8
        End If

        If cbCardType.SelectedIndex = 2 Then
            wTtlChs = 16
        End If

        cbxChannel.Items.Clear()

        ' The list holds exactly wTtlChs entries, so a channel index picked from it is always
        ' below the card's channel count.
        For i = 0 To wTtlChs - 1
            cbxChannel.Items.Add("Channel " & Str(i))
        Next i
        cbxChannel.SelectedIndex = 0

    End Sub

    Private Sub btnActive_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.GotFocus

    End Sub
End Class
