<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTotalBoard = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudActiveBoard = New System.Windows.Forms.NumericUpDown
        Me.btnActive = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.txbLow7 = New System.Windows.Forms.TextBox
        Me.txbLow6 = New System.Windows.Forms.TextBox
        Me.txbLow5 = New System.Windows.Forms.TextBox
        Me.txbLow4 = New System.Windows.Forms.TextBox
        Me.txbLow3 = New System.Windows.Forms.TextBox
        Me.txbLow2 = New System.Windows.Forms.TextBox
        Me.txbLow1 = New System.Windows.Forms.TextBox
        Me.txbLow0 = New System.Windows.Forms.TextBox
        Me.txbHigh7 = New System.Windows.Forms.TextBox
        Me.txbHigh6 = New System.Windows.Forms.TextBox
        Me.txbHigh5 = New System.Windows.Forms.TextBox
        Me.txbHigh4 = New System.Windows.Forms.TextBox
        Me.txbHigh3 = New System.Windows.Forms.TextBox
        Me.txbHigh2 = New System.Windows.Forms.TextBox
        Me.txbHigh1 = New System.Windows.Forms.TextBox
        Me.txbHigh0 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        CType(Me.nudActiveBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Items.AddRange(New Object() {"Hardware setting", "", "1. Please use the external stable signal(s) ", "    to trigger the interrupt", "2. Don't use the relay-output to be the trigger-source.", "3. Please refer to the FAQ.TXT"})
        Me.ListBox1.Location = New System.Drawing.Point(12, 12)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(254, 76)
        Me.ListBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "TotalBoard :"
        '
        'lblTotalBoard
        '
        Me.lblTotalBoard.AutoSize = True
        Me.lblTotalBoard.Location = New System.Drawing.Point(82, 91)
        Me.lblTotalBoard.Name = "lblTotalBoard"
        Me.lblTotalBoard.Size = New System.Drawing.Size(43, 12)
        Me.lblTotalBoard.TabIndex = 2
        Me.lblTotalBoard.Text = "EMPTY"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ActiveBoard :"
        '
        'nudActiveBoard
        '
        Me.nudActiveBoard.Location = New System.Drawing.Point(84, 113)
        Me.nudActiveBoard.Name = "nudActiveBoard"
        Me.nudActiveBoard.Size = New System.Drawing.Size(41, 22)
        Me.nudActiveBoard.TabIndex = 4
        '
        'btnActive
        '
        Me.btnActive.Location = New System.Drawing.Point(191, 173)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(75, 23)
        Me.btnActive.TabIndex = 5
        Me.btnActive.Text = "Active"
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(191, 202)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 6
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(191, 231)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txbLow7
        '
        Me.txbLow7.Location = New System.Drawing.Point(435, 234)
        Me.txbLow7.Name = "txbLow7"
        Me.txbLow7.Size = New System.Drawing.Size(72, 22)
        Me.txbLow7.TabIndex = 25
        '
        'txbLow6
        '
        Me.txbLow6.Location = New System.Drawing.Point(435, 211)
        Me.txbLow6.Name = "txbLow6"
        Me.txbLow6.Size = New System.Drawing.Size(72, 22)
        Me.txbLow6.TabIndex = 24
        '
        'txbLow5
        '
        Me.txbLow5.Location = New System.Drawing.Point(435, 188)
        Me.txbLow5.Name = "txbLow5"
        Me.txbLow5.Size = New System.Drawing.Size(72, 22)
        Me.txbLow5.TabIndex = 23
        '
        'txbLow4
        '
        Me.txbLow4.Location = New System.Drawing.Point(435, 165)
        Me.txbLow4.Name = "txbLow4"
        Me.txbLow4.Size = New System.Drawing.Size(72, 22)
        Me.txbLow4.TabIndex = 22
        '
        'txbLow3
        '
        Me.txbLow3.Location = New System.Drawing.Point(435, 142)
        Me.txbLow3.Name = "txbLow3"
        Me.txbLow3.Size = New System.Drawing.Size(72, 22)
        Me.txbLow3.TabIndex = 21
        '
        'txbLow2
        '
        Me.txbLow2.Location = New System.Drawing.Point(435, 119)
        Me.txbLow2.Name = "txbLow2"
        Me.txbLow2.Size = New System.Drawing.Size(72, 22)
        Me.txbLow2.TabIndex = 20
        '
        'txbLow1
        '
        Me.txbLow1.Location = New System.Drawing.Point(435, 96)
        Me.txbLow1.Name = "txbLow1"
        Me.txbLow1.Size = New System.Drawing.Size(72, 22)
        Me.txbLow1.TabIndex = 19
        '
        'txbLow0
        '
        Me.txbLow0.Location = New System.Drawing.Point(435, 73)
        Me.txbLow0.Name = "txbLow0"
        Me.txbLow0.Size = New System.Drawing.Size(72, 22)
        Me.txbLow0.TabIndex = 18
        '
        'txbHigh7
        '
        Me.txbHigh7.Location = New System.Drawing.Point(357, 234)
        Me.txbHigh7.Name = "txbHigh7"
        Me.txbHigh7.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh7.TabIndex = 17
        '
        'txbHigh6
        '
        Me.txbHigh6.Location = New System.Drawing.Point(357, 211)
        Me.txbHigh6.Name = "txbHigh6"
        Me.txbHigh6.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh6.TabIndex = 16
        '
        'txbHigh5
        '
        Me.txbHigh5.Location = New System.Drawing.Point(357, 188)
        Me.txbHigh5.Name = "txbHigh5"
        Me.txbHigh5.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh5.TabIndex = 15
        '
        'txbHigh4
        '
        Me.txbHigh4.Location = New System.Drawing.Point(357, 165)
        Me.txbHigh4.Name = "txbHigh4"
        Me.txbHigh4.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh4.TabIndex = 14
        '
        'txbHigh3
        '
        Me.txbHigh3.Location = New System.Drawing.Point(357, 142)
        Me.txbHigh3.Name = "txbHigh3"
        Me.txbHigh3.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh3.TabIndex = 13
        '
        'txbHigh2
        '
        Me.txbHigh2.Location = New System.Drawing.Point(357, 119)
        Me.txbHigh2.Name = "txbHigh2"
        Me.txbHigh2.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh2.TabIndex = 12
        '
        'txbHigh1
        '
        Me.txbHigh1.Location = New System.Drawing.Point(357, 96)
        Me.txbHigh1.Name = "txbHigh1"
        Me.txbHigh1.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh1.TabIndex = 11
        '
        'txbHigh0
        '
        Me.txbHigh0.Location = New System.Drawing.Point(357, 73)
        Me.txbHigh0.Name = "txbHigh0"
        Me.txbHigh0.Size = New System.Drawing.Size(72, 22)
        Me.txbHigh0.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(452, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 24)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Low" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Falling)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(372, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 24)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "High" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rising)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(284, 237)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Channel 7"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(284, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Channel 6"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(284, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Channel 5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(284, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Channel 4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(284, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Channel 3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(284, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Channel 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(284, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Channel 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(284, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Channel 0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(284, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 12)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Interrupt Counter"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 269)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txbLow7)
        Me.Controls.Add(Me.txbLow6)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txbLow5)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.txbLow4)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.txbLow3)
        Me.Controls.Add(Me.nudActiveBoard)
        Me.Controls.Add(Me.txbLow2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txbLow1)
        Me.Controls.Add(Me.lblTotalBoard)
        Me.Controls.Add(Me.txbLow0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txbHigh7)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.txbHigh6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txbHigh5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txbHigh4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txbHigh3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txbHigh2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txbHigh1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txbHigh0)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Name = "Form1"
        Me.Text = "PISO-725 Interrupt"
        CType(Me.nudActiveBoard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotalBoard As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudActiveBoard As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txbLow7 As System.Windows.Forms.TextBox
    Friend WithEvents txbLow6 As System.Windows.Forms.TextBox
    Friend WithEvents txbLow5 As System.Windows.Forms.TextBox
    Friend WithEvents txbLow4 As System.Windows.Forms.TextBox
    Friend WithEvents txbLow3 As System.Windows.Forms.TextBox
    Friend WithEvents txbLow2 As System.Windows.Forms.TextBox
    Friend WithEvents txbLow1 As System.Windows.Forms.TextBox
    Friend WithEvents txbLow0 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh7 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh6 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh5 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh4 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh3 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh2 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh1 As System.Windows.Forms.TextBox
    Friend WithEvents txbHigh0 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

End Class
