''' <summary>
''' Drives one interrupt demo on a PIODA card. Loading the form initializes the driver, searches for
''' cards, shows how many were found and limits the board selector to that range; the button is
''' disabled if either step fails. Clicking the button reads the chosen board's base address, resets
''' the interrupt count and creates an event. It then programs counter 0, waits for bit 0 at base
''' plus 7, installs the interrupt on that event and waits on the event in a loop. A second click,
''' handled through DoEvents, ends the loop, after which the interrupt is removed and the count
''' shown.
''' </summary>
Friend Class Form1
	Inherits System.Windows.Forms.Form

	Dim wBase As Integer
	Dim wTotalBoards As Integer 'Total board number
	Dim wInitialCode As Short

	''' <summary>
	''' Reset to 0 before each run and filled by PIODA_IntGetCount after the interrupt is removed.
	''' </summary>
	Dim dwIntCount As Integer
	''' <summary>
	''' Created for each run; closed on install failure or after the loop ends.
	''' </summary>
	Dim hEvent As Integer

	<STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(My.Forms.Form1)
	End Sub

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Dim wSearchCode As Short
		wInitialCode = PIODA.PIODA_DriverInit() 'Initiate PIODA driver 
		btnActive.Text = "Active" 'Set the initial value of the CommandButton
		If wInitialCode <> 0 Then 'PIODA initial error
			MsgBox("Driver initialize error!!!", MsgBoxStyle.OkOnly, "PIODA Card Error")
			btnActive.Enabled = False
		Else
			wSearchCode = PIODA.PIODA_SearchCard(wTotalBoards, &H800400)
			If wSearchCode <> 0 Then 'Search card(s) error
				MsgBox("Search Card Error!!", MsgBoxStyle.OkOnly, "PIODA Card Error")
				btnActive.Enabled = False
			Else
				btnActive.Enabled = True
			End If
			eTotalBoards.Text = CStr(wTotalBoards)
			nudActive.Minimum = 0
			nudActive.Maximum = wTotalBoards - 1
		End If

	End Sub

	Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		PIODA.PIODA_DriverClose() 'Close PIODA driver 
	End Sub

	''' <summary>
	''' Loads counter 0 with the given configuration and value, then returns only once bit 0 of the
	''' byte at base plus 7 reads 1.
	''' </summary>
	Public Sub INT0InitialHigh(ByVal wBoardNo As Short, ByVal wBase As Integer, ByVal wCounter0Config As Short, ByVal wCounter0Value As Integer)

		PIODA.PIODA_SetCounter(wBoardNo, 0, wCounter0Config, wCounter0Value)
		Do
		Loop Until (PIODA.PIODA_InputByte(wBase + 7) And &H1) <> 0
	End Sub

	''' <summary>
	''' Like INT0InitialHigh but for counters 1 and 2; returns as soon as bit 0 or bit 1 at base
	''' plus 7 is set.
	''' </summary>
	Public Sub INT1InitialHigh(ByVal wBoardNo As Short, ByVal wBase As Integer, ByVal wCounter1Config As Short, ByVal wCounter1Value As Integer, ByVal wCounter2Config As Short, ByVal wCounter2Value As Integer)

		PIODA.PIODA_SetCounter(wBoardNo, 1, wCounter1Config, wCounter1Value)
		PIODA.PIODA_SetCounter(wBoardNo, 2, wCounter2Config, wCounter2Value)

		Do
		Loop Until (PIODA.PIODA_InputByte(wBase + 7) And &H3) <> 0
	End Sub

	Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
		Dim wBoardNo As Short
		Dim wWFSReturn As Integer
		Dim wErrorCode As Short

		' A click during a run re-enters here through DoEvents; changing the label is what makes
		' the running loop exit.
		If btnActive.Text = "Stop" Then 'Stop interrupt
			btnActive.Text = "Active"
			btnExit.Enabled = True
			Exit Sub
		End If

		List1.Items.Clear()
		wBoardNo = nudActive.Value


		If wBoardNo > Val(eTotalBoards.Text) - 1 Or wBoardNo < 0 Then 'Invalid board number
			List1.Items.Add("Invalid board number, Pls retry!!")
		Else
			wBase = PIODA.PIODA_GetBaseAddress(wBoardNo)
			If wBase = 0 Then 'Get base address error
				List1.Items.Add("Get Base-Address Error !!")
			Else
				PIODA.PIODA_IntResetCount()
				dwIntCount = 0

				' Auto-reset, initially unsignaled and unnamed, so each wait consumes one signal.
				hEvent = CreateEvent(0, 0, 0, 0)
				If hEvent = 0 Then 'Create event error
					List1.Items.Add("Create Event Error!!")
				Else
					List1.Items.Add("Create Event OK!!")

					INT0InitialHigh(wBoardNo, wBase, 54, 20000)
					wErrorCode = PIODA.PIODA_IntInstall(wBoardNo, hEvent, 0, 0)
					If wErrorCode <> 0 Then 'If Install error
						List1.Items.Add("Interrupt Install Error!!")
						List1.Items.Add("Close Event")
						CloseHandle(hEvent)
						Exit Sub
					Else
						List1.Items.Add("Interrupt Install OK!!")
						btnActive.Text = "Stop"
						btnExit.Enabled = False
						List1.Items.Add("  ")
						List1.Items.Add("Click the button 'Stop' to stop!")
						System.Windows.Forms.Application.DoEvents()
					End If


					Dim intWaitCount As Short
					intWaitCount = 0
					Do
						List1.Items.Add("(#" & CStr(intWaitCount) & ")   Wait Event .....")
						System.Windows.Forms.Application.DoEvents()
						wWFSReturn = WaitForSingleObject(hEvent, INFINITE)
						List1.Items.Add("(#" & CStr(intWaitCount) & ")   Got Event !!")
						System.Windows.Forms.Application.DoEvents()
						List1.Items.Add("  ")
						List1.SelectedIndex = List1.Items.Count - 1 'Disaplay the last item of the List Box


						System.Windows.Forms.Application.DoEvents()
						' Stop is checked only after an event arrives, so a click takes effect
						' after the next signal.
						If btnActive.Text = "Active" Then Exit Do
						intWaitCount = intWaitCount + 1
					Loop

					List1.Items.Add(" ")
					PIODA.PIODA_IntRemove() 'Disable Interrupt
					List1.Items.Add("Stop Interrupt!!")
					CloseHandle(hEvent)

					wErrorCode = PIODA.PIODA_IntGetCount(dwIntCount) 'Get interrupt counter
					If wErrorCode <> 0 Then
						List1.Items.Add("Get Interrupt Counter Error!!")
					Else
						List1.Items.Add("Interrupt Counter:" & Str(dwIntCount))
					End If
					List1.Items.Add("end")

				End If
			End If
		End If
	End Sub


	Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
		PIODA.PIODA_DriverClose() 'Close PIODA driver before End, which skips Form1_FormClosed
		End
	End Sub
End Class
