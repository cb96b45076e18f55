''' <summary>
''' Drives a PISO-725 board's interrupts through an event and a registered callback that counts
''' occurrences. Load opens the driver and finds boards. Active looks up the chosen board, enables
''' its I/O, creates an event, installs the interrupt on it and registers MyApcFunction. Stop undoes
''' these steps in reverse order and closes the event. The callback only increments wApcCount, which
''' Timer1 copies to the screen while active. A disabled btnExit marks the active state, and
''' FormClosed uses it to run Stop before closing the driver.
''' </summary>
Public Class Form1
    Dim wBaseAddr As Int32, wIrq As Int16, wSubVendor As Int16, wSubDevice As Int16, wSubAux As Int16, wSlotBus As Int16, wSlotDevice As Int16
    Dim hEvent As Int32, wTotalBoards As Int16, wInitialCode As Int16, wApcCount As Integer
    ''' <summary>
    ''' The delegate is kept in a field so it stays referenced, and is not garbage-collected, for as
    ''' long as the native library may call it.
    ''' </summary>
    Dim FuncAddress As ApcFunc, ApcReg As Int32  

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FuncAddress = AddressOf MyApcFunction
        wInitialCode = PISO725_DriverInit() 'Initialize PISO-725 Driver
        If wInitialCode <> 0 Then
            MessageBox.Show("Driver initialize error!!!", "PISODIO Card Error") 'Driver open error
            btnActive.Enabled = False
            Exit Sub
        Else
            If PISO725_SearchCard(wTotalBoards, PISO_725) <> 0 Then
                MessageBox.Show("Search Card Error!!", "PISODIO Card Error") 'No card error
                btnActive.Enabled = False
            Else
                btnActive.Enabled = True
            End If
        End If
        lblTotalBoard.Text = wTotalBoards.ToString
        nudActiveBoard.Minimum = 0
        ' A driver-init failure exits above and leaves the selector range untouched; with two
        ' boards found, the selector spans 0 to 1.
        nudActiveBoard.Maximum = wTotalBoards - 1
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not btnExit.Enabled Then btnStop_Click(sender, e) 'Closed from the title bar while active
        PISO725_DriverClose()
    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim ActiveBoardNum As Int16
        Dim wRetCode As Int16

        ActiveBoardNum = nudActiveBoard.Value 'Select a board
        ' Rechecks the choice against the count shown in lblTotalBoard, so a label of "2" allows
        ' only 0 and 1.
        If (ActiveBoardNum > Val(lblTotalBoard.Text) - 1) Or (ActiveBoardNum < 0) Then
            MessageBox.Show("Invalid board number, Pls retry!!")
        Else
            wRetCode = PISO725_GetConfigAddressSpace(ActiveBoardNum, wBaseAddr, wIrq, wSubVendor, wSubDevice, wSubAux, wSlotBus, wSlotDevice) 'Get the board "Base-Address"
            If (wRetCode) Then
                MessageBox.Show("Get Config-Address-Space Error !!") 'Get board error !!!
                Exit Sub
            End If
            MsgBox("Enable all DI/DO")
            PISO725_OutputByte(wBaseAddr, &H1) 'Enable all DI/DO
            'https://docs.microsoft.com/zh-tw/windows/desktop/api/synchapi/nf-synchapi-createeventa
            hEvent = CreateEvent(0, 0, 0, 0) 'Create APC Event

            ' The event is unnamed, auto-reset and initially unsignaled; a zero handle means
            ' creation failed.
            If hEvent = 0 Then
                MsgBox("Create Event Error!!")
                Exit Sub
            End If
            wRetCode = PISO725_IntInstall(ActiveBoardNum, hEvent) 'Install the board interrupt
            If wRetCode Then
                MsgBox("Interrupt Install Error!!")
                ' The event is closed here because no later step will take ownership of it.
                CloseHandle(hEvent)
                Exit Sub
            End If
            ApcReg = RegisterApcFunc(hEvent, FuncAddress, 0) 'Register APC
            If ApcReg Then
                lxbShow.Items.Add("Register APC Error!!")
            Else
                lxbShow.Items.Add(" Register APC OK!!!")
            End If
            ' The buttons switch to the active state even if APC registration failed, so Stop
            ' still removes the interrupt and closes the event.
            btnActive.Enabled = False
            btnExit.Enabled = False
            btnStop.Enabled = True
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Param is ignored; registration passes 0.
    ''' </summary>
    Public Sub MyApcFunction(ByVal Param As Integer)
        wApcCount = wApcCount + 1 'Total Counter
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblTimes.Text = wApcCount.ToString
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Timer1.Enabled = False
        PISO725_IntRemove() 'Remove interrupt
        lxbShow.Items.Add("Remove Interrupt!!")
        ' Teardown runs in reverse of setup, removing the interrupt first and closing the event
        ' handle last, because both the interrupt and the APC were bound to that handle.
        RemoveApcFunc(hEvent) 'Clear APC Queue
        lxbShow.Items.Add("Remove APC!!")
        CloseHandle(hEvent) 'Close APC Event
        lxbShow.Items.Add("Remove Event!!")
        btnActive.Enabled = True
        btnExit.Enabled = True
        btnStop.Enabled = False
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Timer1.Enabled = False
        Me.Close()
    End Sub
End Class
