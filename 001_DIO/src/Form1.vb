''' <summary>
''' Runs a digital I/O card from this form. On load, the form opens the driver and counts the
''' boards. The Active button then reads the chosen board's base address, clears its outputs and
''' starts a polling timer. While the board is active, each checkbox click packs all eight boxes
''' into one byte and writes it at base+&amp;HC0. Each timer tick reads base+&amp;HC4 to light the
''' eight input pictures and shows the inverted value read back from base+&amp;HC0. wBaseAddr is
''' shared by these handlers and is only set by activation, so the checkboxes stay disabled until
''' then.
''' </summary>
Public Class Form1

    Private mpbi() As PictureBox    ' Digital input pictureboxes
    Private mcbo() As CheckBox      ' Digital output checkboxes
    Private wRtn As Short
    Private wTotalBoards As Short
    Private wBaseAddr As Integer
    Private wIrq As Short
    Private timer1busy As Boolean = False

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Init array
        mpbi = ControlArrayUtils.getControlArray(Me, "DI", "")   ' input data
        mcbo = ControlArrayUtils.getControlArray(Me, "DO", "")  ' output data

        ' Init control
        Dim i As Integer
        ' Both control arrays are used at indices 1 to 8, so they must hold a control at each of
        ' those slots.
        For i = 1 To 8
            mpbi(i).Image = pbGray.Image
            mcbo(i).Enabled = False
            AddHandler mcbo(i).Click, AddressOf DOCLICK
        Next i

        ' Each failure below exits before btnActive is enabled, so no board can be activated.
        wRtn = PISO725_DriverInit()
        If wRtn <> 0 Then
            MsgBox("Failed to open drver! Error Code= " & Str(wRtn))
            Exit Sub
        End If

        wRtn = PISO725_SearchCard(wTotalBoards, PISO_725)
        If wRtn <> 0 Then
            MsgBox("Search Card Error! Error Code= " & Str(wRtn))
            Exit Sub
        End If

        If wTotalBoards < 1 Then
            MsgBox("Card not found!")
            Exit Sub
        End If

        lblTotalboard.Text = wTotalBoards
        ' Boards are numbered from 0, so finding 2 boards allows the choices 0 and 1.
        nudActiveBoard.Maximum = wTotalBoards - 1
        nudActiveBoard.Minimum = 0
        btnActive.Enabled = True
    End Sub

    ' Digital output click event
    '
    Private Sub DOCLICK(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tt As Integer
        Dim rByte As Integer
        ' Retrieve data from CheckBox
        For i = 1 To 8
            If mcbo(i).Checked = True Then
                ' Checkbox i sets bit i-1, so checking boxes 1 and 3 gives 1 + 4 = 5.
                tt = tt Or 2 ^ (i - 1)
            End If
        Next i
        ' Output status to DIO port A
        rByte = tt And 255
        Call PISO725_OutputByte(wBaseAddr + &HC0, rByte)
    End Sub

    ' Timer event
    ' Digital input
    '
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ind As Integer
        Dim rByte As Integer = 0
        ' Skips a tick while the previous one is still running, so the port reads never overlap.
        If timer1busy = True Then Exit Sub
        timer1busy = True

        rByte = PISO725_InputByte(wBaseAddr + &HC4)
        For i = 1 To 8
            ' Bit i-1 lights picture i, so an input of &H05 turns pictures 1 and 3 red.
            If (rByte And 2 ^ (i - 1)) <> 0 Then
                mpbi(i).Image = pbRed.Image
            Else
                mpbi(i).Image = pbGray.Image
            End If
        Next i

        ' XOR with &HFF flips all eight bits, so a read of &HFA is shown as "5".
        ind = (PISO725_InputByte(wBaseAddr + &HC0)) Xor &HFF

        lblReadBack.Text = Hex(ind)

        timer1busy = False
    End Sub

    ' Exit
    Private Sub btnExit_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    ' Activate or stop the selected board
    Private Sub btnActive_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnActive.Click
        Dim i As Integer
        Dim wSlotBus, wSlotDevice, wSubAux, wSubDevice, wSubVendor As Integer
        ' The button's text decides what it does: any text but "Active" means a board is running,
        ' and a click stops it.
        If btnActive.Text <> "Active" Then
            btnActive.Text = "Active"

            Timer1.Stop()
            ' Enable Exit button
            btnExit.Enabled = True

            For i = 1 To 8
                mcbo(i).Enabled = False
            Next i

            Exit Sub
        End If

        ' Hide txbShow
        txbShow.Visible = False

        ' Get board configuration/address
        wRtn = PISO725_GetConfigAddressSpace((nudActiveBoard.Value), wBaseAddr, wIrq, wSubVendor, wSubDevice, wSubAux, wSlotBus, wSlotDevice)
        If wRtn <> 0 Then
            MsgBox("Failed to get board's configuration/address. Error Code= " & Val(wRtn))
            Exit Sub
        End If

        ' Init digital output
        PISO725_OutputByte(wBaseAddr, 1)
        ' Writes 0 so the port starts with every output off, matching the checkboxes cleared
        ' below.
        PISO725_OutputByte(wBaseAddr + &HC0, 0)
        For i = 1 To 8
            mcbo(i).Enabled = True
            mcbo(i).Checked = False
        Next i

        btnActive.Text = "Stop"
        Timer1.Start()

        ' Disable Exit button
        btnExit.Enabled = False
    End Sub

    ' When quit, stop timer and release all resource
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stop polling timer
        Timer1.Stop()
        ' Close driver
        Call PISO725_DriverClose()
    End Sub
End Class
