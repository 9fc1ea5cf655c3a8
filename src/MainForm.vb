''' <summary>
''' Shows indoor and outdoor temperature and humidity read through VantageProDll from a USB port.
''' Load opens the port once and records the result in portWorking. Each animationTimer tick redraws
''' the sky image and the clock. Only when portWorking is True does a tick also read and display the
''' four station values. currentImage and animationStep persist between ticks and decide when
''' current data is reloaded.
''' </summary>
Public Class MainForm


    Protected skyImage As Image
    Protected currentImage As Integer = 0
    Protected animationStep As Integer = 1
    Const WinkTimerInterval As Integer = 100
    Private dllVersion As Single
    Private usbSerialNumber As UInt32
    Private portWorking As Boolean

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        skyImage = My.Resources.BlueSky
        dllVersion = VantageProDll.GetDllVersion_V()
        dllVersionTextBox.Text = dllVersion.ToString()
        VantageProDll.CloseUSBPort_V()
        usbSerialNumber = VantageProDll.GetUSBDevSerialNumber_V()
        usbSerialNumberTextBox.Text = usbSerialNumber.ToString()
        ' Open returns 0 on success, and an InitStation result of -101 is also treated as failure.
        ' Either failure leaves portWorking False, so every later tick skips all station reads.
        If VantageProDll.OpenUSBPort_V(usbSerialNumber) = 0 Then
            If VantageProDll.InitStation_V() = -101 Then
                MsgBox("Can not open the USB port")
                portWorking = False
            Else
                ' Both timeout values reuse WinkTimerInterval (100).
                VantageProDll.SetCommTimeoutVal_V(WinkTimerInterval, WinkTimerInterval)
                portWorking = True
            End If
        Else
            MsgBox("Can not open the USB port")
            portWorking = False
        End If
    End Sub
    Protected Overridable Sub TimerOnTick(ByVal obj As Object, ByVal ea As EventArgs) Handles animationTimer.Tick

        Dim g As Graphics = Me.CreateGraphics()
        g.DrawImage(skyImage, 380, 50, 300, 280)
        todayTextBox.Text = Now().ToString()
        g.Dispose()

        If portWorking Then

            ' Current data is reloaded only when currentImage is 0. Since animationStep starts at
            ' 1, the first tick loads the data and then moves currentImage from 0 to 1.
            If (currentImage = 0) Then
                VantageProDll.LoadCurrentVantageData_V()
            End If

            Dim outsideTemp As Single = VantageProDll.GetOutsideTemp_V()
            Dim insideTemp As Single = VantageProDll.GetInsideTemp_V()
            Dim outsideHum As Short = VantageProDll.GetOutsideHumidity_V()
            Dim insideHum As Short = VantageProDll.GetInsideHumidity_V()

            insideTempTextBox.Text = insideTemp.ToString()
            outsideTempTextBox.Text = outsideTemp.ToString()
            insideHumTextBox.Text = insideHum.ToString()
            outsideHumTextBox.Text = outsideHum.ToString()

            currentImage = currentImage + animationStep

            If (currentImage = 0) Then
                animationStep = -1
            Else
                If (currentImage = 0) Then
                    animationStep = 1
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub OnResize(ByVal ea As EventArgs)
        MyBase.OnResize(ea)
        ' The form repaints on resize only while the port is working.
        If portWorking Then
            Me.Refresh()
        End If
    End Sub

    Private Sub exitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
