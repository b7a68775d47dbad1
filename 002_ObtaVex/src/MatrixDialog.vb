''' <summary>
''' Collects the size and channel mode of a device matrix and writes the result into shared state
''' that it also reads: DeviceMatrixLength, DeviceMatrixHeight, Channels, TimeBase, DeviceRGB,
''' InitFolder and FolderName. Loading copies the current matrix size into the spinners. The RGB and
''' monochrome boxes exclude each other, and either one makes OK derive the row count from the
''' channel budget. OK then asks CheckChannels to accept the size, fills DeviceRGB and creates the
''' output folder from InitFolder and the text box, which the folder button splits a chosen path
''' into.
''' </summary>
Public Class MatrixDialog

    Private Sub Matrix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NumericUpDownHorDevices.Value = DeviceMatrixLength
        NumericUpDownVerDevices.Value = DeviceMatrixHeight
        ' Index 0 is the 48-channel, TimeBase 25 option.
        ComboBoxMaxChannels.SelectedIndex = 0

    End Sub

    Private Sub CheckBoxRGB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRGB.CheckedChanged

        ' Unchecking also clears the other box, so neither mode stays checked while its box is
        ' being re-enabled.
        If CheckBoxRGB.Checked = True Then
            CheckBoxMonochrome.Enabled = False
            NumericUpDownVerDevices.Enabled = False
        Else
            CheckBoxMonochrome.Enabled = True
            CheckBoxMonochrome.Checked = False
            NumericUpDownVerDevices.Enabled = True
        End If

    End Sub

    Private Sub CheckBoxMonochrome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMonochrome.CheckedChanged

        If CheckBoxMonochrome.Checked = True Then
            CheckBoxRGB.Enabled = False
            NumericUpDownVerDevices.Enabled = False
        Else
            CheckBoxRGB.Enabled = True
            CheckBoxRGB.Checked = False
            NumericUpDownVerDevices.Enabled = True
        End If

    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim ActDirectory As System.IO.DirectoryInfo
        Dim VerDeviceCounter As Integer
        Dim HorDeviceCounter As Integer
        Dim counter1 As Integer

        HorDeviceCounter = NumericUpDownHorDevices.Value

        ' With no matching index, Channels and TimeBase keep their previous values.
        If ComboBoxMaxChannels.SelectedIndex = 0 Then
            Channels = 48
            TimeBase = 25
        ElseIf ComboBoxMaxChannels.SelectedIndex = 1 Then
            Channels = 72
            TimeBase = 40
        ElseIf ComboBoxMaxChannels.SelectedIndex = 2 Then
            Channels = 96
            TimeBase = 50
        End If

        ' Each RGB device takes three channels: with 48 channels and 5 columns, rows = Fix(16 / 5)
        ' = 3. With 20 columns, the count is clamped to 16 columns in one row.
        If CheckBoxRGB.Checked = True Then
            If HorDeviceCounter > Fix(Channels / 3) Then
                HorDeviceCounter = Fix(Channels / 3)
                VerDeviceCounter = 1
            Else
                VerDeviceCounter = Fix(Fix(Channels / 3) / HorDeviceCounter)
            End If
        ElseIf CheckBoxMonochrome.Checked = True Then
            If HorDeviceCounter > Channels Then
                HorDeviceCounter = Channels
                VerDeviceCounter = 1
            Else
                VerDeviceCounter = Fix(Channels / HorDeviceCounter)
            End If
        Else
            VerDeviceCounter = NumericUpDownVerDevices.Value
        End If

        ' When the size is rejected, the result is Cancel and no matrix state or folder is
        ' changed.
        If CheckChannels(VerDeviceCounter, HorDeviceCounter) Then

            DeviceMatrixHeight = VerDeviceCounter
            DeviceMatrixLength = HorDeviceCounter

            ' Every cell of the new matrix, counted from zero up to height times length minus one,
            ' gets the same RGB flag.
            For counter1 = 0 To (DeviceMatrixHeight * DeviceMatrixLength - 1)
                If CheckBoxRGB.Checked = True Then
                    DeviceRGB(counter1) = True
                Else
                    DeviceRGB(counter1) = False
                End If
            Next counter1

        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If

        ' The path is a plain concatenation, so InitFolder must already end in a backslash, as
        ' ButtonFolder_Click leaves it.
        ActDirectory = System.IO.Directory.CreateDirectory(InitFolder + TextBoxFilename.Text())
        FolderName = InitFolder + TextBoxFilename.Text()
        Me.Close()

    End Sub

    Private Sub ButtonFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFolder.Click
        Dim ActDirectory As System.IO.DirectoryInfo

        FolderBrowserDialog.SelectedPath = InitFolder
        If FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ActDirectory = New System.IO.DirectoryInfo(FolderBrowserDialog.SelectedPath)
            FolderName = ActDirectory.FullName
            TextBoxFilename.Text() = ActDirectory.Name
            If ActDirectory.Parent Is Nothing Then
                ' A drive root has no parent; its full name already ends in a backslash.
                InitFolder = ActDirectory.FullName
                TextBoxFilename.Text() = ""
            Else
                ' The parent path plus the name in the text box rebuilds the chosen folder when OK
                ' is pressed.
                InitFolder = ActDirectory.Parent.FullName + "\"
            End If
        End If

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

End Class
