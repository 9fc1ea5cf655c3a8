<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.insideTempTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.outsideTempTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.outsideHumTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.insideHumTextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.dllVersionTextBox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.todayTextBox = New System.Windows.Forms.Label
        Me.usbSerialNumberTextBox = New System.Windows.Forms.TextBox
        Me.animationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.fileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.exitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(33, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "USB Port:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'insideTempTextBox
        '
        Me.insideTempTextBox.Location = New System.Drawing.Point(205, 130)
        Me.insideTempTextBox.Name = "insideTempTextBox"
        Me.insideTempTextBox.ReadOnly = True
        Me.insideTempTextBox.Size = New System.Drawing.Size(130, 20)
        Me.insideTempTextBox.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(33, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 23)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Inside Temperature:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'outsideTempTextBox
        '
        Me.outsideTempTextBox.Location = New System.Drawing.Point(205, 172)
        Me.outsideTempTextBox.Name = "outsideTempTextBox"
        Me.outsideTempTextBox.ReadOnly = True
        Me.outsideTempTextBox.Size = New System.Drawing.Size(130, 20)
        Me.outsideTempTextBox.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(31, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 23)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Outside Temperature:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'outsideHumTextBox
        '
        Me.outsideHumTextBox.Location = New System.Drawing.Point(205, 262)
        Me.outsideHumTextBox.Name = "outsideHumTextBox"
        Me.outsideHumTextBox.ReadOnly = True
        Me.outsideHumTextBox.Size = New System.Drawing.Size(130, 20)
        Me.outsideHumTextBox.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(31, 263)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 23)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Outside Humidity:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'insideHumTextBox
        '
        Me.insideHumTextBox.Location = New System.Drawing.Point(205, 220)
        Me.insideHumTextBox.Name = "insideHumTextBox"
        Me.insideHumTextBox.ReadOnly = True
        Me.insideHumTextBox.Size = New System.Drawing.Size(130, 20)
        Me.insideHumTextBox.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(33, 221)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(161, 23)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Inside Humidity:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dllVersionTextBox
        '
        Me.dllVersionTextBox.Location = New System.Drawing.Point(204, 45)
        Me.dllVersionTextBox.Name = "dllVersionTextBox"
        Me.dllVersionTextBox.ReadOnly = True
        Me.dllVersionTextBox.Size = New System.Drawing.Size(130, 20)
        Me.dllVersionTextBox.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(0, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(193, 23)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "DLL Version:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'todayTextBox
        '
        Me.todayTextBox.AutoSize = True
        Me.todayTextBox.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todayTextBox.Location = New System.Drawing.Point(73, 306)
        Me.todayTextBox.Name = "todayTextBox"
        Me.todayTextBox.Size = New System.Drawing.Size(108, 24)
        Me.todayTextBox.TabIndex = 27
        Me.todayTextBox.Text = "Date & Time"
        '
        'usbSerialNumberTextBox
        '
        Me.usbSerialNumberTextBox.Location = New System.Drawing.Point(204, 87)
        Me.usbSerialNumberTextBox.Name = "usbSerialNumberTextBox"
        Me.usbSerialNumberTextBox.ReadOnly = True
        Me.usbSerialNumberTextBox.Size = New System.Drawing.Size(130, 20)
        Me.usbSerialNumberTextBox.TabIndex = 28
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(713, 24)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'fileToolStripMenuItem
        '
        Me.fileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.exitToolStripMenuItem})
        Me.fileToolStripMenuItem.Name = "fileToolStripMenuItem"
        Me.fileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.fileToolStripMenuItem.Text = "&File"
        '
        'exitToolStripMenuItem
        '
        Me.exitToolStripMenuItem.Name = "exitToolStripMenuItem"
        Me.exitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.exitToolStripMenuItem.Text = "E&xit"
        '
        'animationTimer
        '
        Me.animationTimer.Enabled = True
        '
        'MainForm
        '
        Me.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ClientSize = New System.Drawing.Size(713, 354)
        Me.Controls.Add(Me.usbSerialNumberTextBox)
        Me.Controls.Add(Me.todayTextBox)
        Me.Controls.Add(Me.dllVersionTextBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.outsideHumTextBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.insideHumTextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.outsideTempTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.insideTempTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "MainForm"
        Me.Text = "VantagePro DLL Demo"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents insideTempTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents outsideTempTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents outsideHumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents insideHumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dllVersionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents todayTextBox As System.Windows.Forms.Label
    Friend WithEvents usbSerialNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents animationTimer As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents fileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
