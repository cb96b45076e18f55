Imports System.Runtime.InteropServices

''' <summary>
''' Test form that counts rising and falling interrupts on channels 0 to 7 of the selected card.
''' </summary>
Public Class Form1

    ' Declare variables & array
    Dim wBaseAddr As Integer
    Dim wIrq As Short
    Dim wSubVendor As Short
    Dim wSubDevice As Short
    Dim wSubAux As Short
    Dim wSlotBus As Short
    Dim wSlotDevice As Short
    Dim wTotalBoards As Short
    Dim wInitialCode As Short
    Dim dwIntCount As Integer
    Dim hEvent As Integer
    ''' <summary>
    ''' Eight entries each, indexed by channel 0 to 7, matching the txbHigh0-7 and txbLow0-7 boxes.
    ''' </summary>
    Dim lHighCounter(7) As Integer
    Dim lLowcounter(7) As Integer
    Dim bStopProcess As Boolean
    Dim HighInt(), LowInt() As TextBox


    ' ------------------------------------------------------------------
    ' Form Load
    ' ------------------------------------------------------------------
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HighInt = getControlArray(Me, "txbHigh", "")
        LowInt = getControlArray(Me, "txbLow", "")

        ' Initial PISO725 Driver 
        wInitialCode = PISO725_DriverInit()

        ' A nonzero code means the driver failed, so Active stays disabled and nothing else runs.
        If (wInitialCode <> 0) Then
            MessageBox.Show("Driver initialize error!!!", "PISODIO Card Error")
            btnActive.Enabled = False
            Exit Sub
        End If
        ' Search PISO725 Card 
        If (PISO725_SearchCard(wTotalBoards, PISO_725) <> 0) Then
            MessageBox.Show("Search Card Error!!", "PISODIO Card Error")
            btnActive.Enabled = False
        Else
            btnActive.Enabled = True
        End If

        ' btnActive_Click reads this label back with Val to check the board number.
        lblTotalBoard.Text = wTotalBoards.ToString()

        nudActiveBoard.Minimum = 0
        ' Boards are numbered from zero, e.g. 2 boards give a range of 0 to 1.
        nudActiveBoard.Maximum = wTotalBoards - 1

    End Sub
    ' End of Load

    ' ------------------------------------------------------------------
    ' Form Close
    ' ------------------------------------------------------------------
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Exit is disabled only while the wait loop runs, so a close from the title bar then does
        ' what Stop does: the loop ends and the interrupt and event are released.
        If Not btnExit.Enabled Then btnStop_Click(sender, e)
        PISO725_DriverClose()
    End Sub
    ' End of Form Close

    ' ------------------------------------------------------------------
    ' Active Button Clicked
    ' ------------------------------------------------------------------
    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim bTempBoard As Short
        Dim dwActiveState, dwActiveLowState As Short
        Dim bTempCount, bStatus As Short

        ' Clear the counter
        For bTempCount = 0 To 7

            lHighCounter(bTempCount) = 0
            lLowcounter(bTempCount) = 0

            HighInt(bTempCount).Text = "0"
            LowInt(bTempCount).Text = "0"

        Next bTempCount

        ' Get Board Number from the board selector
        bTempBoard = nudActiveBoard.Value

        ' Check the Board No is correct ??
        If (bTempBoard > Val(lblTotalBoard.Text) - 1) Or (bTempBoard < 0) _
          Then
            MessageBox.Show("Invalid board number, Pls retry!!")

            Exit Sub
        End If

        ' Get BaseAddress of PISO725 
        bStatus = PISO725_GetConfigAddressSpace(bTempBoard, wBaseAddr, wIrq, _
              wSubVendor, wSubDevice, wSubAux, wSlotBus, wSlotDevice)

        If (bStatus <> 0) Then
            MessageBox.Show("Get Config-Address-Space Error !!")
            Exit Sub
        End If

        ' Enable All DI/DO
        MsgBox("Enable all DI/DO")
        PISO725_OutputByte(wBaseAddr, 1)

        ' Create a Event for Interrupt
        hEvent = CreateEvent(0, 0, 0, 0)

        ' The event is auto-reset and starts unsignaled, so each wait that returns 0 consumes one
        ' signal. A zero handle means creation failed.
        If (hEvent = 0) Then
            MsgBox("Create Event Error!!")
            Exit Sub
        End If

        ' Install Interrupt
        bStatus = PISO725_IntInstall(bTempBoard, hEvent)

        If (bStatus <> 0) Then
            MsgBox("Interrupt Install Error!!")

            ' Close the created Event
            CloseHandle(hEvent)
            ' Keeps the wait loop below from running when the install failed.
            bStopProcess = True
        Else
            ' Change the control status follow the active or stop
            btnActive.Enabled = False
            ' Exit stays disabled while the loop runs; only Stop enables it again.
            btnExit.Enabled = False
            btnStop.Enabled = True

            ' Must be reset here, since an earlier Stop left it True and the loop would exit at
            ' once.
            bStopProcess = False
        End If

        ' We must keep Stop Process = false
        ' Wait for Window Message before stop process is clicked
        Do While bStopProcess = False

            ' Keep checking the Event is set or not
            If (WaitForSingleObject(hEvent, 300) = WAIT_OBJECT_0) Then

                ' Both of High & Low Interrupt will trigger the event
                ' so we must check the status for it.

                bStatus = PISO725_IntGetActiveState(dwActiveState, dwActiveLowState)

                If (bStatus = 0) Then

                    ' Channel n is bit 2^n, e.g. a state of 5 flags channels 0 and 2.
                    For bTempCount = 0 To 7

                        ' Check the Channel 'Bit' is set ?
                        ' from High Interrupt
                        If (dwActiveState And (2 ^ bTempCount)) <> 0 Then
                            lHighCounter(bTempCount) = lHighCounter(bTempCount) + 1

                            ' Str puts a leading space before positive numbers.
                            HighInt(bTempCount).Text = Str(lHighCounter(bTempCount))
                        End If

                        ' Check the Channel 'Bit' is set ?
                        ' from Low Interrupt
                        If (dwActiveLowState And (2 ^ bTempCount)) <> 0 Then
                            lLowcounter(bTempCount) = lLowcounter(bTempCount) + 1

                            LowInt(bTempCount).Text = Str(lLowcounter(bTempCount))
                        End If

                    Next bTempCount

                End If
            End If
            ' The loop runs on the UI thread, so this is what lets the Stop click run and set
            ' bStopProcess to end it.
            Application.DoEvents()
            Loop

    End Sub
    ' End of btnActive_Click

    ' ------------------------------------------------------------------
    ' Stop Button Clicked
    ' ------------------------------------------------------------------
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        ' The interrupt is removed while the event handle given to IntInstall is still open.
        PISO725_IntRemove()
        bStopProcess = True

        ' close the Event if it's not be closed
        CloseHandle(hEvent)

        btnActive.Enabled = True
        btnExit.Enabled = True
        btnStop.Enabled = False

    End Sub
    ' End of btnStop_Click

    ' ------------------------------------------------------------------
    ' Exit Button Clicked
    ' ------------------------------------------------------------------
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub
    ' End of btnExit_Click

End Class
' End of Class Form1
