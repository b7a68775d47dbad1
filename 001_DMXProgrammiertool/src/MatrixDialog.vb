''' <summary>
''' Lets the user size a device matrix and choose a time base, then writes the results into shared
''' settings that it also reads when it loads. The RGB and monochrome boxes exclude each other. When
''' either is checked, the vertical count is derived from a 512-channel budget instead of being
''' entered. OK checks the size with CheckChannels, marks every device as RGB or not, creates the
''' project folder and stores its path in FolderName. The folder button only sets InitFolder and the
''' name text that OK later joins.
''' </summary>
Public Class MatrixDialog

#Region "Load Form"

    Private Sub Matrix_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NumericUpDownHorDevices.Value = DeviceMatrixLength
        NumericUpDownVerDevices.Value = DeviceMatrixHeight

    End Sub

#End Region

#Region "CheckBoxes"
    Private Sub CheckBoxRGB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxRGB.CheckedChanged

        ' While RGB is checked, the monochrome box and the vertical count are locked, because OK
        ' computes the height itself.
        If CheckBoxRGB.Checked = True Then
            CheckBoxMonochrome.Enabled = False
            NumericUpDownVerDevices.Enabled = False
        Else
            CheckBoxMonochrome.Enabled = True
            CheckBoxMonochrome.Checked = False
            NumericUpDownVerDevices.Enabled = True
        End If

    End Sub

    Private Sub CheckBoxMonochrome_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxMonochrome.CheckedChanged

        If CheckBoxMonochrome.Checked = True Then
            CheckBoxRGB.Enabled = False
            NumericUpDownVerDevices.Enabled = False
        Else
            CheckBoxRGB.Enabled = True
            CheckBoxRGB.Checked = False
            NumericUpDownVerDevices.Enabled = True
        End If

    End Sub
#End Region

#Region "ButtonOK Click"
    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        Dim NewFolder As IO.DirectoryInfo
        Dim Ver As Integer
        Dim Hor As Integer
        Dim i As Integer

        Hor = NumericUpDownHorDevices.Value

        If CheckBoxRGB.Checked = True Then

            ' An RGB device takes three channels, so at most Fix(512 / 3) = 170 fit. For example,
            ' Hor = 10 gives Ver = Fix(170 / 10) = 17, and Hor = 200 is cut to 170 with Ver = 1.
            If Hor > Fix(512 / 3) Then
                Hor = Fix(512 / 3)
                Ver = 1
            Else
                Ver = Fix(Fix(512 / 3) / Hor)
            End If

        ElseIf CheckBoxMonochrome.Checked = True Then

            ' A monochrome device takes one channel. For example, Hor = 10 gives Ver = Fix(512 /
            ' 10) = 51.
            If Hor > 512 Then
                Hor = 512
                Ver = 1
            Else
                Ver = Fix(512 / Hor)
            End If

        Else

            Ver = NumericUpDownVerDevices.Value
            ' Only this branch sets Channels, to the device count, for example 4 x 8 = 32.
            Channels = Ver * Hor

        End If

        ' InternalTimeBase is always a tenth of TimeBase. With no item selected (-1), both keep
        ' their previous values.
        Select Case ComboBoxTimebase.SelectedIndex
            Case 0
                TimeBase = 250
                InternalTimeBase = 25
            Case 1
                TimeBase = 400
                InternalTimeBase = 40
            Case 2
                TimeBase = 500
                InternalTimeBase = 50
            Case 3
                TimeBase = 1000
                InternalTimeBase = 100
            Case 4
                TimeBase = 2000
                InternalTimeBase = 200
            Case 5
                TimeBase = 2500
                InternalTimeBase = 250
            Case 6
                TimeBase = 5000
                InternalTimeBase = 500
        End Select

        If CheckChannels(Ver, Hor) = True Then
            DeviceMatrixHeight = Ver
            DeviceMatrixLength = Hor

            For i = 0 To DeviceMatrixHeight * DeviceMatrixLength - 1

                If CheckBoxRGB.Checked = True Then
                    DeviceRGB(i) = True
                Else
                    DeviceRGB(i) = False
                End If
            Next

        Else
            ' Setting DialogResult closes the modal dialog as cancelled, before any settings or
            ' folder are changed.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If

        ' InitFolder must end in a backslash for this join. ButtonFolder_Click ensures this, and a
        ' drive root's FullName already ends in one.
        NewFolder = IO.Directory.CreateDirectory(InitFolder + TextBoxFilename.Text)

        FolderName = InitFolder + TextBoxFilename.Text

        Me.Close()

    End Sub
#End Region

#Region "ButtonFolder Click"
    Private Sub ButtonFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFolder.Click

        Dim NewFolder As IO.DirectoryInfo

        FolderBrowserDialog.SelectedPath = InitFolder

        If FolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            NewFolder = New IO.DirectoryInfo(FolderBrowserDialog.SelectedPath)
            FolderName = NewFolder.FullName
            TextBoxFilename.Text = NewFolder.Name
            ' A drive root has no parent, so the root itself becomes InitFolder and the name field
            ' is cleared.
            If NewFolder.Parent Is Nothing Then
                TextBoxFilename.Text = ""
                InitFolder = NewFolder.FullName
            Else
                InitFolder = NewFolder.Parent.FullName + "\"
            End If

        End If

    End Sub
#End Region

#Region "ButtonCancel Click"
    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        Me.Close()

    End Sub
#End Region

End Class
