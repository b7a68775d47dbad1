''' <summary>
''' Lets the user mark each cell of the device grid as RGB or monochrome, and works out the channel
''' count from those marks. On load the form is sized to the grid, and one PictureBox per cell is
''' created and stored in DeviceArray and Panel1, with its Name holding its index. Selection is kept
''' only in each box's BorderStyle: FixedSingle means selected. Clicks, Select All and the
''' rubber-band handlers set it, and the RGB and Monochrome buttons read it. Those buttons write the
''' shared DeviceRGB array and swap the image, and closing turns DeviceRGB into Channels.
''' </summary>
Public Class RGBSettings

    ''' <summary>
    ''' Indexed by device number, so DeviceArray(n) is the box whose Name is n.
    ''' </summary>
    Dim DeviceArray(511) As PictureBox
    Dim ActualDevice As Integer

#Region "Devices"

    Private Function InstallDevice()
        Dim DeviceNr As Integer = 0
        ' Creates one box per grid cell, numbered row by row from zero.
        For i As Integer = 0 To DeviceMatrixLength * DeviceMatrixHeight - 1
            Dim Device As New PictureBox
            Device.BorderStyle = BorderStyle.Fixed3D
            ' The index is stored as the Name so Device_Click can turn a clicked box back into its
            ' DeviceArray slot.
            Device.Name = DeviceNr
            ' Image 1 marks an RGB device and image 0 a monochrome one, the same pairing the RGB
            ' and Monochrome buttons use.
            If DeviceRGB(i) = True Then
                Device.BackgroundImage = ImageList.Images(1)
            Else
                Device.BackgroundImage = ImageList.Images(0)
            End If

            Device.Height = 25
            Device.Width = 25

            ' Device.Left is still 0 here, so columns are 30 pixels apart. For example, with 8
            ' columns, device 10 sits in column 2 at Left 70 and row 1 at Top 40.
            Device.Left = 10 + (Device.Left + 30) * (DeviceNr Mod DeviceMatrixLength)
            Device.Top = 10 + (Device.Height + 5) * CInt(Int(DeviceNr / DeviceMatrixLength))
            DeviceNr = DeviceNr + 1

            Device.Focus()
            Panel1.Controls.Add(Device)
            AddHandler Device.MouseDown, AddressOf Device_Click
            DeviceArray(DeviceNr - 1) = Device
        Next
    End Function

#End Region

#Region "Operational"

    Private Sub RGBSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Leaves room for the margins and buttons, held within MinimumSize and MaximumSize here as
        ' Mono does not hold a form to them. For example, an 8 by 4 grid gives 290 by 270, widened
        ' to 490 by 270.
        MyBase.Size = New Drawing.Size(Math.Min(Math.Max(30 * DeviceMatrixLength + 50, MinimumSize.Width), MaximumSize.Width), _
                                       Math.Min(Math.Max(30 * DeviceMatrixHeight + 150, MinimumSize.Height), MaximumSize.Height))
        InstallDevice()
    End Sub

#End Region

#Region "Click"

    Private Sub Device_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim CurrentDevice As PictureBox = CType(sender, PictureBox)
        ' Focus moves to the panel so its KeyDown and KeyUp events keep CtrlKey current.
        Panel1.Select()

        ' Choose one Device
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' alle deselektieren, wenn kein Control
            If CtrlKey = False Then
                ' Without Ctrl held, every other selection is cleared first, so a plain click
                ' selects one device only.
                For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
                    If DeviceArray(i).BorderStyle = BorderStyle.FixedSingle Then DeviceArray(i).BorderStyle = BorderStyle.Fixed3D
                Next
            End If
            ActualDevice = CInt(CurrentDevice.Name)
            DeviceArray(ActualDevice).BorderStyle = BorderStyle.FixedSingle
        End If
    End Sub

#End Region

#Region "Close"

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click

        ' A failed check keeps the form open and leaves Channels unchanged.
        If Not CheckRGBSettings() Then Exit Sub
        Dim TMPChannels As Integer
        ' An RGB device takes three channels and a monochrome one takes one. For example, 3 RGB
        ' and 5 monochrome devices give 9 + 5 = 14.
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            If DeviceRGB(i) = True Then
                TMPChannels = TMPChannels + 3
            Else
                TMPChannels = TMPChannels + 1
            End If
        Next
        Channels = TMPChannels
        Me.Close()

    End Sub

#End Region

#Region "Buttons"

    Private Sub ButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            DeviceArray(i).BorderStyle = BorderStyle.FixedSingle
        Next
    End Sub

    Private Sub ButtonRGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRGB.Click
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            ' Only selected boxes change, and the flag and the image are updated together so they
            ' stay in step.
            If DeviceArray(i).BorderStyle = BorderStyle.FixedSingle Then
                DeviceRGB(i) = True
                DeviceArray(i).BackgroundImage = ImageList.Images(1)
            End If
        Next
    End Sub

    Private Sub ButtonMonochrome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMonochrome.Click
        For i As Integer = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1
            If DeviceArray(i).BorderStyle = BorderStyle.FixedSingle Then
                DeviceRGB(i) = False
                DeviceArray(i).BackgroundImage = ImageList.Images(0)
            End If
        Next
    End Sub

#End Region

#Region "Rubberbox"

    Dim CtrlKey As Boolean
    ''' <summary>
    ''' Runs on both key down and key up, so CtrlKey follows the Ctrl state of the latest key event.
    ''' </summary>
    Private Sub Panel1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Panel1.KeyDown, Panel1.KeyUp
        CtrlKey = e.Control
    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        Rubberbox.RubberBoxMouseDown(Panel1, e)
    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        Rubberbox.RubberBoxMouseMove(Panel1, e)
    End Sub

    Private Sub Panel1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp
        ' DeviceArray is handed to the rubber-band logic, which receives the device boxes here.
        Rubberbox.RubberBoxMouseUp(DeviceArray)
    End Sub

    Private Sub Form_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Rubberbox.RubberBoxLeave()
    End Sub
#End Region

End Class
