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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txbShow = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DI5 = New System.Windows.Forms.PictureBox
        Me.DI1 = New System.Windows.Forms.PictureBox
        Me.DI2 = New System.Windows.Forms.PictureBox
        Me.DI3 = New System.Windows.Forms.PictureBox
        Me.DO1 = New System.Windows.Forms.CheckBox
        Me.DI4 = New System.Windows.Forms.PictureBox
        Me.DO2 = New System.Windows.Forms.CheckBox
        Me.DI6 = New System.Windows.Forms.PictureBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.DI7 = New System.Windows.Forms.PictureBox
        Me.DO3 = New System.Windows.Forms.CheckBox
        Me.DI8 = New System.Windows.Forms.PictureBox
        Me.btnActive = New System.Windows.Forms.Button
        Me.DO4 = New System.Windows.Forms.CheckBox
        Me.pbRed = New System.Windows.Forms.PictureBox
        Me.DO5 = New System.Windows.Forms.CheckBox
        Me.pbGray = New System.Windows.Forms.PictureBox
        Me.DO6 = New System.Windows.Forms.CheckBox
        Me.nudActiveBoard = New System.Windows.Forms.NumericUpDown
        Me.DO7 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DO8 = New System.Windows.Forms.CheckBox
        Me.lblTotalboard = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblReadBack = New System.Windows.Forms.Label
        CType(Me.DI5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DI2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DI3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DI4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DI6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DI7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DI8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudActiveBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txbShow
        '
        Me.txbShow.Location = New System.Drawing.Point(31, -1)
        Me.txbShow.Multiline = True
        Me.txbShow.Name = "txbShow"
        Me.txbShow.Size = New System.Drawing.Size(256, 162)
        Me.txbShow.TabIndex = 370
        Me.txbShow.Text = resources.GetString("txbShow.Text")
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(40, 109)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(81, 12)
        Me.Label36.TabIndex = 367
        Me.Label36.Text = "Digital Input Set"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(40, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 12)
        Me.Label35.TabIndex = 366
        Me.Label35.Text = "Digital Output Set"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(256, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 357
        Me.Label19.Text = "7"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(226, 121)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 12)
        Me.Label20.TabIndex = 356
        Me.Label20.Text = "6"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(196, 121)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 355
        Me.Label21.Text = "5"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(166, 121)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(11, 12)
        Me.Label22.TabIndex = 354
        Me.Label22.Text = "4"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(136, 121)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(11, 12)
        Me.Label23.TabIndex = 353
        Me.Label23.Text = "3"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(104, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(11, 12)
        Me.Label24.TabIndex = 352
        Me.Label24.Text = "2"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(76, 121)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(11, 12)
        Me.Label25.TabIndex = 351
        Me.Label25.Text = "1"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(44, 121)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(11, 12)
        Me.Label26.TabIndex = 350
        Me.Label26.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(252, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(11, 12)
        Me.Label16.TabIndex = 341
        Me.Label16.Text = "7"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(222, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 12)
        Me.Label9.TabIndex = 340
        Me.Label9.Text = "6"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(192, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 12)
        Me.Label8.TabIndex = 339
        Me.Label8.Text = "5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(162, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 12)
        Me.Label7.TabIndex = 338
        Me.Label7.Text = "4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(132, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 337
        Me.Label6.Text = "3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(100, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 336
        Me.Label5.Text = "2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(72, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 335
        Me.Label4.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = "0"
        '
        'DI5
        '
        Me.DI5.Location = New System.Drawing.Point(162, 136)
        Me.DI5.Name = "DI5"
        Me.DI5.Size = New System.Drawing.Size(20, 20)
        Me.DI5.TabIndex = 315
        Me.DI5.TabStop = False
        '
        'DI1
        '
        Me.DI1.Location = New System.Drawing.Point(42, 136)
        Me.DI1.Name = "DI1"
        Me.DI1.Size = New System.Drawing.Size(20, 20)
        Me.DI1.TabIndex = 311
        Me.DI1.TabStop = False
        '
        'DI2
        '
        Me.DI2.Location = New System.Drawing.Point(72, 136)
        Me.DI2.Name = "DI2"
        Me.DI2.Size = New System.Drawing.Size(20, 20)
        Me.DI2.TabIndex = 312
        Me.DI2.TabStop = False
        '
        'DI3
        '
        Me.DI3.Location = New System.Drawing.Point(102, 136)
        Me.DI3.Name = "DI3"
        Me.DI3.Size = New System.Drawing.Size(20, 20)
        Me.DI3.TabIndex = 313
        Me.DI3.TabStop = False
        '
        'DO1
        '
        Me.DO1.AutoSize = True
        Me.DO1.Location = New System.Drawing.Point(42, 91)
        Me.DO1.Name = "DO1"
        Me.DO1.Size = New System.Drawing.Size(24, 16)
        Me.DO1.TabIndex = 295
        Me.DO1.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO1.UseVisualStyleBackColor = True
        '
        'DI4
        '
        Me.DI4.Location = New System.Drawing.Point(132, 136)
        Me.DI4.Name = "DI4"
        Me.DI4.Size = New System.Drawing.Size(20, 20)
        Me.DI4.TabIndex = 314
        Me.DI4.TabStop = False
        '
        'DO2
        '
        Me.DO2.AutoSize = True
        Me.DO2.Location = New System.Drawing.Point(72, 91)
        Me.DO2.Name = "DO2"
        Me.DO2.Size = New System.Drawing.Size(24, 16)
        Me.DO2.TabIndex = 296
        Me.DO2.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO2.UseVisualStyleBackColor = True
        '
        'DI6
        '
        Me.DI6.Location = New System.Drawing.Point(192, 136)
        Me.DI6.Name = "DI6"
        Me.DI6.Size = New System.Drawing.Size(20, 20)
        Me.DI6.TabIndex = 316
        Me.DI6.TabStop = False
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(162, 163)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(125, 23)
        Me.btnExit.TabIndex = 333
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DI7
        '
        Me.DI7.Location = New System.Drawing.Point(222, 136)
        Me.DI7.Name = "DI7"
        Me.DI7.Size = New System.Drawing.Size(20, 20)
        Me.DI7.TabIndex = 317
        Me.DI7.TabStop = False
        '
        'DO3
        '
        Me.DO3.AutoSize = True
        Me.DO3.Location = New System.Drawing.Point(102, 91)
        Me.DO3.Name = "DO3"
        Me.DO3.Size = New System.Drawing.Size(24, 16)
        Me.DO3.TabIndex = 297
        Me.DO3.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO3.UseVisualStyleBackColor = True
        '
        'DI8
        '
        Me.DI8.Location = New System.Drawing.Point(252, 136)
        Me.DI8.Name = "DI8"
        Me.DI8.Size = New System.Drawing.Size(20, 20)
        Me.DI8.TabIndex = 318
        Me.DI8.TabStop = False
        '
        'btnActive
        '
        Me.btnActive.Location = New System.Drawing.Point(31, 163)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(125, 22)
        Me.btnActive.TabIndex = 332
        Me.btnActive.Text = "Active"
        Me.btnActive.UseVisualStyleBackColor = True
        '
        'DO4
        '
        Me.DO4.AutoSize = True
        Me.DO4.Location = New System.Drawing.Point(132, 91)
        Me.DO4.Name = "DO4"
        Me.DO4.Size = New System.Drawing.Size(24, 16)
        Me.DO4.TabIndex = 298
        Me.DO4.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO4.UseVisualStyleBackColor = True
        '
        'pbRed
        '
        Me.pbRed.Image = CType(resources.GetObject("pbRed.Image"), System.Drawing.Image)
        Me.pbRed.Location = New System.Drawing.Point(-1, 21)
        Me.pbRed.Name = "pbRed"
        Me.pbRed.Size = New System.Drawing.Size(20, 20)
        Me.pbRed.TabIndex = 331
        Me.pbRed.TabStop = False
        Me.pbRed.Visible = False
        '
        'DO5
        '
        Me.DO5.AutoSize = True
        Me.DO5.Location = New System.Drawing.Point(162, 91)
        Me.DO5.Name = "DO5"
        Me.DO5.Size = New System.Drawing.Size(24, 16)
        Me.DO5.TabIndex = 299
        Me.DO5.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO5.UseVisualStyleBackColor = True
        '
        'pbGray
        '
        Me.pbGray.Image = CType(resources.GetObject("pbGray.Image"), System.Drawing.Image)
        Me.pbGray.Location = New System.Drawing.Point(-1, -1)
        Me.pbGray.Name = "pbGray"
        Me.pbGray.Size = New System.Drawing.Size(20, 20)
        Me.pbGray.TabIndex = 330
        Me.pbGray.TabStop = False
        Me.pbGray.Visible = False
        '
        'DO6
        '
        Me.DO6.AutoSize = True
        Me.DO6.Location = New System.Drawing.Point(192, 91)
        Me.DO6.Name = "DO6"
        Me.DO6.Size = New System.Drawing.Size(24, 16)
        Me.DO6.TabIndex = 300
        Me.DO6.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO6.UseVisualStyleBackColor = True
        '
        'nudActiveBoard
        '
        Me.nudActiveBoard.Location = New System.Drawing.Point(212, 20)
        Me.nudActiveBoard.Name = "nudActiveBoard"
        Me.nudActiveBoard.Size = New System.Drawing.Size(37, 22)
        Me.nudActiveBoard.TabIndex = 329
        '
        'DO7
        '
        Me.DO7.AutoSize = True
        Me.DO7.Location = New System.Drawing.Point(222, 91)
        Me.DO7.Name = "DO7"
        Me.DO7.Size = New System.Drawing.Size(24, 16)
        Me.DO7.TabIndex = 301
        Me.DO7.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO7.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 12)
        Me.Label3.TabIndex = 328
        Me.Label3.Text = "Choose a Board Number to Active"
        '
        'DO8
        '
        Me.DO8.AutoSize = True
        Me.DO8.Location = New System.Drawing.Point(250, 91)
        Me.DO8.Name = "DO8"
        Me.DO8.Size = New System.Drawing.Size(24, 16)
        Me.DO8.TabIndex = 302
        Me.DO8.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DO8.UseVisualStyleBackColor = True
        '
        'lblTotalboard
        '
        Me.lblTotalboard.AutoSize = True
        Me.lblTotalboard.Location = New System.Drawing.Point(102, 7)
        Me.lblTotalboard.Name = "lblTotalboard"
        Me.lblTotalboard.Size = New System.Drawing.Size(43, 12)
        Me.lblTotalboard.TabIndex = 327
        Me.lblTotalboard.Text = "EMPTY"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(40, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 12)
        Me.Label1.TabIndex = 326
        Me.Label1.Text = "TotalBoard"
        '
        'Timer1
        '
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(134, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 12)
        Me.Label10.TabIndex = 371
        Me.Label10.Text = "ReadBack-Output :"
        '
        'lblReadBack
        '
        Me.lblReadBack.AutoSize = True
        Me.lblReadBack.Location = New System.Drawing.Point(235, 64)
        Me.lblReadBack.Name = "lblReadBack"
        Me.lblReadBack.Size = New System.Drawing.Size(43, 12)
        Me.lblReadBack.TabIndex = 372
        Me.lblReadBack.Text = "EMPTY"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(311, 196)
        Me.Controls.Add(Me.txbShow)
        Me.Controls.Add(Me.lblReadBack)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DI5)
        Me.Controls.Add(Me.DI1)
        Me.Controls.Add(Me.DI2)
        Me.Controls.Add(Me.DI3)
        Me.Controls.Add(Me.DO1)
        Me.Controls.Add(Me.DI4)
        Me.Controls.Add(Me.DO2)
        Me.Controls.Add(Me.DI6)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.DI7)
        Me.Controls.Add(Me.DO3)
        Me.Controls.Add(Me.DI8)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.DO4)
        Me.Controls.Add(Me.pbRed)
        Me.Controls.Add(Me.DO5)
        Me.Controls.Add(Me.pbGray)
        Me.Controls.Add(Me.DO6)
        Me.Controls.Add(Me.nudActiveBoard)
        Me.Controls.Add(Me.DO7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DO8)
        Me.Controls.Add(Me.lblTotalboard)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "PISO-725 Digital input/output"
        CType(Me.DI5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DI2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DI3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DI4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DI6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DI7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DI8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudActiveBoard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txbShow As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DI5 As System.Windows.Forms.PictureBox
    Friend WithEvents DI1 As System.Windows.Forms.PictureBox
    Friend WithEvents DI2 As System.Windows.Forms.PictureBox
    Friend WithEvents DI3 As System.Windows.Forms.PictureBox
    Friend WithEvents DO1 As System.Windows.Forms.CheckBox
    Friend WithEvents DI4 As System.Windows.Forms.PictureBox
    Friend WithEvents DO2 As System.Windows.Forms.CheckBox
    Friend WithEvents DI6 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DI7 As System.Windows.Forms.PictureBox
    Friend WithEvents DO3 As System.Windows.Forms.CheckBox
    Friend WithEvents DI8 As System.Windows.Forms.PictureBox
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents DO4 As System.Windows.Forms.CheckBox
    Friend WithEvents pbRed As System.Windows.Forms.PictureBox
    Friend WithEvents DO5 As System.Windows.Forms.CheckBox
    Friend WithEvents pbGray As System.Windows.Forms.PictureBox
    Friend WithEvents DO6 As System.Windows.Forms.CheckBox
    Friend WithEvents nudActiveBoard As System.Windows.Forms.NumericUpDown
    Friend WithEvents DO7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DO8 As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotalboard As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblReadBack As System.Windows.Forms.Label

End Class
