Public Class Form1
    'Phidget Object
    Private WithEvents phidgetAccel As Phidgets.Accelerometer

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'Close the Phidget correctly
        If phidgetAccel.Attached Then
            ' Handlers are removed before close() so that no attach, detach, error or acceleration
            ' event runs against a form that is being torn down.
            RemoveHandler phidgetAccel.Attach, AddressOf phidgetAccel_Attach
            RemoveHandler phidgetAccel.Detach, AddressOf phidgetAccel_Detach
            RemoveHandler phidgetAccel.Error, AddressOf phidgetAccel_Error
            RemoveHandler phidgetAccel.AccelerationChange, AddressOf phidgetAccel_AccelerationChange
            ' This lets already queued window messages run before the device object is closed.
            System.Windows.Forms.Application.DoEvents()
        End If
        phidgetAccel.close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Opens a Phidget object for device discovery
        phidgetAccel = New Phidgets.Accelerometer
        ' open() only starts discovery and returns. Device details arrive later through the Attach
        ' event, so the form shows "Not Connected" until then.
        phidgetAccel.open()
        'The attachedTxt textbox will display whether the Phidget is attached or not
        attachedTxt.Text = "Not Connected"
    End Sub

    Private Sub phidgetAccel_AccelerationChange(ByVal sender As Object, ByVal e As Phidgets.Events.AccelerationChangeEventArgs) Handles phidgetAccel.AccelerationChange
        'Get acceleration axis data
        Try

            ' Axis indexes 0 to 2 map to the three text boxes. Any other index shows a message
            ' instead.
            Select Case e.Index
                Case 0
                    acceleration1Txt.Text = phidgetAccel.axes(e.Index).Acceleration.ToString
                Case 1
                    acceleration2Txt.Text = phidgetAccel.axes(e.Index).Acceleration.ToString
                Case 2
                    acceleration3Txt.Text = phidgetAccel.axes(e.Index).Acceleration.ToString
                Case Else
                    MessageBox.Show("Unexpected index provided")
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub phidgetAccel_Attach(ByVal sender As Object, ByVal e As Phidgets.Events.AttachEventArgs) Handles phidgetAccel.Attach
        'When the Phidget is attached, display its information in the info text boxes
        serialTxt.Text = Str(phidgetAccel.SerialNumber)
        attachedTxt.Text = phidgetAccel.Attached.ToString
        nameTxt.Text = phidgetAccel.Name
        serialTxt.Text = phidgetAccel.SerialNumber.ToString
        versionTxt.Text = phidgetAccel.Version.ToString
        axesTxt.Text = phidgetAccel.axes.Count.ToString

        '*  This example has created and initialized the object without using a 'using' statement.  Be sure to
        '     consider using a 'using' statement or calling .close() to release resources
        'Enable sensitivity textboxes
        sensitivity1Txt.Enabled = True
        sensitivity2Txt.Enabled = True
        ' Axes 1 and 2 are always enabled. Axis 3 is enabled only when the device reports more
        ' than two axes.
        If phidgetAccel.axes.Count > 2 Then
            sensitivity3Txt.Enabled = True
        Else
            sensitivity3Txt.Enabled = False
        End If
    End Sub

    Private Sub phidgetAccel_Detach(ByVal sender As Object, ByVal e As Phidgets.Events.DetachEventArgs) Handles phidgetAccel.Detach
        'When the Phidget is detached, clear its information in the info text boxes
        attachedTxt.Text = sender.Attached.ToString
        nameTxt.Text = ""
        serialTxt.Text = ""
        versionTxt.Text = ""
        axesTxt.Text = ""
        'Disable sensitivity textboxes
        sensitivity1Txt.Text = ""
        sensitivity1Txt.Enabled = False
        sensitivity2Txt.Text = ""
        sensitivity2Txt.Enabled = False
        sensitivity3Txt.Text = ""
        sensitivity3Txt.Enabled = False
        'Also clear acceleration values
        acceleration1Txt.Text = ""
        acceleration2Txt.Text = ""
        acceleration3Txt.Text = ""
    End Sub

    Private Sub phidgetAccel_Error(ByVal sender As Object, ByVal e As Phidgets.Events.ErrorEventArgs) Handles phidgetAccel.Error
        'Display a message box with the error description
        System.Windows.Forms.MessageBox.Show(e.Description)
    End Sub

    Private Sub sensitivity1Txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sensitivity1Txt.TextChanged
        'When the sensitivity changed for an axis
        Try
            ' Every keystroke is sent to the device at once. Double.Parse follows the current
            ' culture's decimal separator. While the device is attached, text that is not a number,
            ' such as "a", sets the axis to 0 and the box to "0". That raises TextChanged once more,
            ' which parses "0" without error and stops. While it is not, such text is left alone.
            phidgetAccel.axes(0).Sensitivity = Double.Parse(sensitivity1Txt.Text)
        Catch exp As Phidgets.PhidgetException
            'Trap any Phidget-specific exceptions
            MessageBox.Show(exp.ToString)
        Catch exp As FormatException
            'Trap any invalid data entry exceptions (e.g. letters)
            If phidgetAccel.Attached Then
                phidgetAccel.axes(0).Sensitivity = 0
                sensitivity1Txt.Text = "0"
            End If
        End Try
    End Sub

    Private Sub sensitivity2Txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sensitivity2Txt.TextChanged
        Try
            ' Same as the axis 1 handler, for axis index 1.
            phidgetAccel.axes(1).Sensitivity = Double.Parse(sensitivity2Txt.Text)
        Catch exp As Phidgets.PhidgetException
            'Trap any Phidget-specific exceptions
            MessageBox.Show(exp.ToString)
        Catch exp As FormatException
            'Trap any invalid data entry exceptions (e.g. letters)
            If phidgetAccel.Attached Then
                phidgetAccel.axes(1).Sensitivity = 0
                sensitivity2Txt.Text = "0"
            End If
        End Try
    End Sub

    Private Sub sensitivity3Txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sensitivity3Txt.TextChanged
        Try
            ' Same as the axis 1 handler, for axis index 2.
            phidgetAccel.axes(2).Sensitivity = Double.Parse(sensitivity3Txt.Text)
        Catch exp As Phidgets.PhidgetException
            'Trap any Phidget-specific exceptions
            MessageBox.Show(exp.ToString)
        Catch exp As FormatException
            'Trap any invalid data entry exceptions (e.g. letters)
            If phidgetAccel.Attached Then
                phidgetAccel.axes(2).Sensitivity = 0
                sensitivity3Txt.Text = "0"
            End If
        End Try
    End Sub
End Class
