Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region "Variables & Arrays"

#End Region

#Region "Components"

#End Region

#Region "Files 1"

    ''' <summary>
    ''' Writes and reads the whole show file and single cue, cuelist and sequence files, putting
    ''' leading integers on the stream through BinaryWriter or BinaryReader and objects through
    ''' BinaryFormatter on the same stream. The show save counts the active slots in the cue (64),
    ''' cuelist (8), sequence (16) and supercue (2) arrays and writes those counts in a fixed
    ''' header. It then serializes each active element with its slot number stamped in Number, and
    ''' the open handler reads the header in the same order, rebuilds every slot and routes each
    ''' object back by that number. Single-element files start with one integer, 2 for cues and 1
    ''' for cuelists and sequences, which each load handler checks before copying the object into
    ''' the working copy and the selected slot. All handlers share form state such as FileName,
    ''' FolderName, the element arrays and the Valuechanged flags.
    ''' </summary>
    Private Sub MenuItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSave.Click
        Try


            ' The dialog is refilled on every save because the single-element save handlers reuse
            ' the same SaveFileDialog with their own filters and names.
            SaveFileDialog.Filter = "*.ObtaVex|*.lvs"
            SaveFileDialog.FileName = FileName
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True

            If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only the bare name and the folder are kept, so the next dialog of any kind opens
                ' in this folder and the title shows just the name.
                Dim FileInf As New FileInfo(SaveFileDialog.FileName)
                FileName = FileInf.Name
                FolderName = FileInf.DirectoryName
                Text = Language.GetString("Titel") & " - " & FileName
                StatusBar.Panels(1).Text = Language.GetString("StatusBarTextSave") & " " & FileName & "..."
                ProgressBarSave.Value = 0
                ProgressBarSave.Maximum = 100
                ProgressBarSave.Visible = True
                ' Saving stamps the current time, whereas opening takes the file's last write
                ' time, so FileDate reflects the last save either way.
                FileDate = Now
                Dim i As Integer


                ' ***** Disable GUI until Save is complete *****
                Me.SuspendLayout()
                StartWait()

                ' ***** Create file and streams *****
                Using FileStreamSave As New FileStream(SaveFileDialog.FileName, FileMode.Create)
                    Dim WriterSerialize As New BinaryWriter(FileStreamSave)
                    Dim BinarySerialize As New BinaryFormatter()

                    ' ***** Save next free element of every object *****
                    Dim CueListIndex, CueIndex, SequenceIndex, SuperCueIndex As Integer

                    ' The counts are totals of active slots, not positions, because active slots
                    ' can have gaps. For example, with cues 0, 3 and 10 active, CueIndex ends at 3
                    ' and the loader reads exactly three cues. The nested range checks let one
                    ' loop over 64 cover the smaller arrays of 8, 16 and 2.
                    For i = 0 To 63
                        If CueArray(i).Active = True Then CueIndex += 1
                        If i <= 7 Then If CueListArray(i).Active = True Then CueListIndex += 1
                        If i <= 15 Then If SequenceArray(i).Active = True Then SequenceIndex += 1
                        If i <= 1 Then If SuperCueArray(i).Active = True Then SuperCueIndex += 1
                    Next


                    ' ***** Write sequence properties *****
                    WriterSerialize.Write(MainFileVersion)
                    ' The loader reads every header value with ReadInt32 in exactly this order, so
                    ' each must stay a 32-bit integer and the order must not change without a new
                    ' version number.
                    WriterSerialize.Write(DeviceMatrixHeight)
                    WriterSerialize.Write(DeviceMatrixLength)
                    WriterSerialize.Write(Channels)
                    WriterSerialize.Write(CueIndex)
                    WriterSerialize.Write(CueListIndex)
                    WriterSerialize.Write(SequenceIndex)
                    WriterSerialize.Write(SuperCueIndex)
                    WriterSerialize.Write(MaxDevices)
                    WriterSerialize.Write(TimeBase)
                    ' The two mapping arrays and DeviceRGB must follow the header in this order,
                    ' because the open handler deserializes them in the same sequence before any
                    ' cue.
                    BinarySerialize.Serialize(FileStreamSave, MappingFile_1)
                    BinarySerialize.Serialize(FileStreamSave, MappingFile_2)
                    BinarySerialize.Serialize(FileStreamSave, DeviceRGB)
                    ' The progress values are fixed steps per block, not measured from the data
                    ' written.
                    ProgressBarSave.Value = 10

                    For i = 0 To 63
                        If CueArray(i).Active = True Then
                            ' The slot index is stamped into Number before serializing, because
                            ' the file holds no gaps and the loader uses Number to put each object
                            ' back in its slot. In the example above, the third cue written
                            ' carries Number 10 and returns to CueArray(10).
                            CueArray(i).Number = i
                            BinarySerialize.Serialize(FileStreamSave, CueArray(i))
                        End If
                    Next
                    ProgressBarSave.Value = 40

                    ' Cuelists, sequences and supercues follow the cues in this order, which is
                    ' the order the open handler reads them in.
                    For i = 0 To 7
                        If CueListArray(i).Active = True Then
                            CueListArray(i).Number = i
                            BinarySerialize.Serialize(FileStreamSave, CueListArray(i))
                        End If
                    Next
                    ProgressBarSave.Value = 70

                    For i = 0 To 15
                        If SequenceArray(i).Active = True Then
                            SequenceArray(i).Number = i
                            BinarySerialize.Serialize(FileStreamSave, SequenceArray(i))
                        End If
                    Next
                    ProgressBarSave.Value = 80

                    For i = 0 To 1
                        If SuperCueArray(i).Active = True Then
                            SuperCueArray(i).Number = i
                            BinarySerialize.Serialize(FileStreamSave, SuperCueArray(i))
                        End If
                    Next

                    ' Closing the writer also closes the underlying FileStream, which flushes
                    ' everything written by both the writer and the formatter before the Using
                    ' block ends.
                    WriterSerialize.Close()
                End Using
                ' The unsaved-changes flag is cleared only when the whole file was written. A
                ' cancelled dialog or an exception leaves it as it was.
                Valuechanged.All = False
            End If
        Catch ex As Exception
            ' Any failure, from creating the file to serializing an element, ends up here with one
            ' generic message and the exception is not shown.
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            ' This block runs on every path, including a cancelled dialog, so the status text,
            ' progress bar, wait state and layout are reset either way.
            StatusBar.Panels(1).Text = ""
            ProgressBarSave.Visible = False
            StopWait()
            Me.ResumeLayout()
        End Try
    End Sub


    Private Sub MenuItemOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOpenFile.Click
        ' If there are unsaved changes, Yes saves first and then continues, No continues without
        ' saving, and Cancel abandons the open. If the save dialog is cancelled, the open still
        ' proceeds.
        If Valuechanged.All Then
            Result = MessageBox.Show(Language.GetString("WarningOpen"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            If Result = MsgBoxResult.Yes Then
                ' Nothing is passed for sender and e because the save handler uses neither.
                MenuItemSave_Click(Nothing, Nothing)
            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub
            Else

            End If
        End If

        ' The file's matrix dimensions are held here and not written to DeviceMatrixHeight and
        ' DeviceMatrixLength yet, because the old device boxes must first be disposed using the
        ' old dimensions.
        Dim i, DeviceLengthMax, DeviceHeightMax As Integer

        Try
            With OpenFileDialog
                .Filter = "ObtaVex|*.lvs"
                .InitialDirectory = FolderName
                .RestoreDirectory = True
            End With

            Dim FileInf As FileInfo

            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                FileInf = New FileInfo(OpenFileDialog.FileName)
                FileName = FileInf.Name
                FolderName = FileInf.DirectoryName
                Text = Language.GetString("Titel") & " - " & FileName
                FileDate = FileInf.LastWriteTime
                Using FileStreamOpen As New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                    Dim ReaderSerialize As New BinaryReader(FileStreamOpen)
                    ' Type resolution during Deserialize goes through FileTypesBinder, which is
                    ' set on every load path here but not on the save paths.
                    Dim BinarySerialize As New BinaryFormatter() With {.Binder = New FileTypesBinder}

                    Dim FileVersion As Integer
                    Dim CueListIndex, CueIndex, SequenceIndex, SuperCueIndex As Integer
                    ' The leading version integer picks the layout for the rest of the stream. Any
                    ' value other than 1 or 2 throws and lands in the WrongFile message.
                    FileVersion = ReaderSerialize.ReadInt32

                    Select Case FileVersion

                        Case 2

                            ' Both versions share the header order written by the save handler.
                            ' The values after the dimensions go straight into the form fields.
                            DeviceHeightMax = ReaderSerialize.ReadInt32
                            DeviceLengthMax = ReaderSerialize.ReadInt32
                            Channels = ReaderSerialize.ReadInt32
                            CueIndex = ReaderSerialize.ReadInt32
                            CueListIndex = ReaderSerialize.ReadInt32
                            SequenceIndex = ReaderSerialize.ReadInt32
                            SuperCueIndex = ReaderSerialize.ReadInt32
                            MaxDevices = ReaderSerialize.ReadInt32
                            TimeBase = ReaderSerialize.ReadInt32

                            ' The arrays stored in the file replace the current mapping and RGB
                            ' arrays outright, unlike version 1, which writes into the existing
                            ' mapping arrays.
                            MappingFile_1 = CType(BinarySerialize.Deserialize(FileStreamOpen), Integer())
                            MappingFile_2 = CType(BinarySerialize.Deserialize(FileStreamOpen), Integer())
                            DeviceRGB = CType(BinarySerialize.Deserialize(FileStreamOpen), Boolean())

                            ' Every slot gets a fresh object first, so slots absent from the file
                            ' do not keep data from the previously loaded show.
                            For i = 0 To 63
                                CueArray(i) = New Cue
                                If i <= 7 Then CueListArray(i) = New CueList
                                If i <= 15 Then SequenceArray(i) = New Sequence
                                If i <= 1 Then SuperCueArray(i) = New SuperCue
                            Next

                            For i = 0 To CueIndex - 1
                                If CueIndex = 0 Then Exit For
                                ' ActualCue stays the same object and receives the data through
                                ' Copy. The later loops instead assign the deserialized object
                                ' itself to ActualCuelist, ActualSequence and ActualSuperCue.
                                ActualCue.Copy(CType(BinarySerialize.Deserialize(FileStreamOpen), Cue))
                                ' The stored Number chooses the slot, so a cue saved from slot 10
                                ' returns to CueArray(10) whatever its position in the file.
                                CueArray(ActualCue.Number).Copy(ActualCue)
                            Next


                            For i = 0 To CueListIndex - 1
                                If CueListIndex = 0 Then Exit For
                                ActualCuelist = CType(BinarySerialize.Deserialize(FileStreamOpen), CueList)
                                CueListArray(ActualCuelist.Number).Copy(ActualCuelist)
                            Next


                            For i = 0 To SequenceIndex - 1
                                If SequenceIndex = 0 Then Exit For
                                ActualSequence = CType(BinarySerialize.Deserialize(FileStreamOpen), Sequence)
                                SequenceArray(ActualSequence.Number).Copy(ActualSequence)
                            Next


                            For i = 0 To SuperCueIndex - 1
                                If SuperCueIndex = 0 Then Exit For
                                ActualSuperCue = CType(BinarySerialize.Deserialize(FileStreamOpen), SuperCue)
                                SuperCueArray(ActualSuperCue.Number).Copy(ActualSuperCue)
                            Next


                        ' Version 1 has the same header and object layout as version 2, except
                        ' that its mapping arrays must be converted entry by entry.
                        Case 1

                            DeviceHeightMax = ReaderSerialize.ReadInt32
                            DeviceLengthMax = ReaderSerialize.ReadInt32
                            Channels = ReaderSerialize.ReadInt32
                            CueIndex = ReaderSerialize.ReadInt32
                            CueListIndex = ReaderSerialize.ReadInt32
                            SequenceIndex = ReaderSerialize.ReadInt32
                            SuperCueIndex = ReaderSerialize.ReadInt32
                            MaxDevices = ReaderSerialize.ReadInt32
                            TimeBase = ReaderSerialize.ReadInt32

                            ' The 96-entry arrays declared here are replaced by whatever arrays
                            ' the file holds in the next two lines.
                            Dim ConvertMapping_1(95), ConvertMapping_2(95) As Integer

                            ConvertMapping_1 = CType(BinarySerialize.Deserialize(FileStreamOpen), Integer())
                            ConvertMapping_2 = CType(BinarySerialize.Deserialize(FileStreamOpen), Integer())
                            ' Each entry i of the current mappings becomes the result of
                            ' Converts.Search for i in the stored array. This writes into
                            ' MappingFile_1 and MappingFile_2 in place, so both must already hold
                            ' at least 96 entries.
                            For i = 0 To 95
                                MappingFile_1(i) = Converts.Search(i, ConvertMapping_1)
                                MappingFile_2(i) = Converts.Search(i, ConvertMapping_2)
                            Next

                            DeviceRGB = CType(BinarySerialize.Deserialize(FileStreamOpen), Boolean())

                            For i = 0 To 63
                                CueArray(i) = New Cue
                                If i <= 7 Then CueListArray(i) = New CueList
                                If i <= 15 Then SequenceArray(i) = New Sequence
                                If i <= 1 Then SuperCueArray(i) = New SuperCue
                            Next

                            For i = 0 To CueIndex - 1
                                If CueIndex = 0 Then Exit For
                                ActualCue.Copy(CType(BinarySerialize.Deserialize(FileStreamOpen), Cue))
                                CueArray(ActualCue.Number).Copy(ActualCue)
                            Next


                            For i = 0 To CueListIndex - 1
                                If CueListIndex = 0 Then Exit For
                                ActualCuelist = CType(BinarySerialize.Deserialize(FileStreamOpen), CueList)
                                CueListArray(ActualCuelist.Number).Copy(ActualCuelist)
                            Next


                            For i = 0 To SequenceIndex - 1
                                If SequenceIndex = 0 Then Exit For
                                ActualSequence = CType(BinarySerialize.Deserialize(FileStreamOpen), Sequence)
                                SequenceArray(ActualSequence.Number).Copy(ActualSequence)
                            Next


                            For i = 0 To SuperCueIndex - 1
                                If SuperCueIndex = 0 Then Exit For
                                ActualSuperCue = CType(BinarySerialize.Deserialize(FileStreamOpen), SuperCue)
                                SuperCueArray(ActualSuperCue.Number).Copy(ActualSuperCue)
                            Next


                        Case Else
                            ' The exception carries no message. It only forces the Catch below to
                            ' report a wrong file.
                            Throw New Exception

                    End Select

                    ' Closing the reader also closes the stream before the device matrix is
                    ' rebuilt.
                    ReaderSerialize.Close()
                End Using

                ' ****** Clear device picture boxes *****
                Me.SuspendLayout()
                ' This loop still uses the old dimensions, so it must run before they are
                ' overwritten. For example, a previous 4 by 8 matrix disposes boxes 0 to 31 even
                ' if the file holds a larger matrix.
                For i = 0 To (DeviceMatrixLength * DeviceMatrixHeight) - 1
                    DeviceArray(i).Dispose()
                Next

                DeviceMatrixHeight = DeviceHeightMax
                DeviceMatrixLength = DeviceLengthMax
                ' InitLists takes the working copies at these numbers, and ResetFocus selects element 1.
                CueNumber = 0 : CueListNumber = 0 : SequenceNumber = 0 : SuperCueNumber = 0

                ' InstallDevice runs only after the new dimensions are in place, so it works from
                ' the file's matrix size.
                InstallDevice()

                ' ***** Initilize cuelists and sequences *****
                InitLists()
                ' ***** Show start values *****
                PanelNew.Show()
                Dim tbb As ToolBarButton
                ' Every toolbar button is made visible once a show has been loaded.
                For Each tbb In ToolBar.Buttons
                    tbb.Visible = True
                Next
                ResetFocus()
            End If
        Catch ex As Exception
            ' Any exception during open, including an unknown version or a failed cast, shows the
            ' same WrongFile message. Fields already assigned before the failure keep their new
            ' values.
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Single File"

    Private Sub MenuItemSaveCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveCue.Click
        Try

            SaveFileDialog.Filter = "CUE Files|*.cue"
            ' The suggested name is the working cue's name. Cuelist and sequence saves take theirs
            ' from the text boxes instead.
            SaveFileDialog.FileName = CStr(ActualCue.Name)
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True
            If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using FileStreamSaveCue As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    Dim BinarySerialize As New BinaryFormatter()
                    Dim WriterSerialize As New BinaryWriter(FileStreamSaveCue)

                    ' The leading 2 is the marker that MenuItemLoadCue_Click requires. Cuelist and
                    ' sequence files use 1, and the full show file uses MainFileVersion.
                    WriterSerialize.Write(2)

                    ' Only the working copy ActualCue is written, not CueArray(CueNumber), so
                    ' edits not yet copied back into the array are included.
                    BinarySerialize.Serialize(FileStreamSaveCue, ActualCue)
                    WriterSerialize.Close()
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItemLoadCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadCue.Click

        ' The prompt appears only when the selected slot is active. Only Yes continues, because No
        ' and Cancel both leave, and the default button is Cancel.
        If CueArray(CueNumber).Active = True Then
            Result = MessageBox.Show(Language.GetString("OverrideCue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If Result = MsgBoxResult.No Then
                Exit Sub
            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub
            Else

            End If
        End If

        Try
            OpenFileDialog.Filter = "CUE Files|*.cue"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True
            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using FileStreamLoadCue As New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                    Dim ReaderSerialize As New BinaryReader(FileStreamLoadCue)
                    Dim BinarySerialize As New BinaryFormatter() With {.Binder = New FileTypesBinder}

                    ' A file without the cue marker, for example a cuelist file renamed to .cue,
                    ' is rejected before any deserializing.
                    If ReaderSerialize.ReadInt32() <> 2 Then Throw New Exception

                    ' The loaded cue replaces the working copy through Copy, so ActualCue stays
                    ' the same object.
                    ActualCue.Copy(CType(BinarySerialize.Deserialize(FileStreamLoadCue), Cue))
                    ReaderSerialize.Close()
                End Using

                ' The cue goes into the currently selected slot CueNumber, not the slot stored in
                ' its Number. It is marked active so the slot counts when the show is saved.
                ActualCue.Active = True
                CueArray(CueNumber).Copy(ActualCue)
                ' The list row is updated by hand to show the slot as used and display the loaded
                ' name.
                ListViewCue.Items(CueNumber).ForeColor = Color.Black
                ListViewCue.Items(CueNumber).SubItems(1).Text = CStr(ActualCue.Name)
                ActualizeCue()
                ' The cue change flag is cleared after loading, so the loaded data does not count
                ' as an unsaved cue edit.
                Valuechanged.Cue = False
            End If
        Catch
            ' This bare Catch covers every failure in the load, including the marker check.
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItemSaveCueList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveCueList.Click
        Try

            SaveFileDialog.Filter = "Cuelist Files|*.vcl"
            ' The cuelist file name is taken from the text box, which may differ from the stored
            ' name of ActualCuelist.
            SaveFileDialog.FileName = TextBoxCueList.Text
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True
            If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using FileStreamSaveCueList As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    Dim BinarySerialize As New BinaryFormatter()
                    Dim WriterSerialize As New BinaryWriter(FileStreamSaveCueList)

                    ' The cuelist marker 1 is checked by MenuItemLoadCueList_Click. It matches the
                    ' sequence marker, so only the file filter separates the two kinds.
                    WriterSerialize.Write(1)

                    BinarySerialize.Serialize(FileStreamSaveCueList, ActualCuelist)
                    WriterSerialize.Close()
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItemLoadCueList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadCueList.Click

        ' As with cues, only a Yes answer overwrites an active cuelist slot.
        If CueListArray(CueListNumber).Active = True Then
            Result = MessageBox.Show(Language.GetString("OverrideCuelist"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If Result = MsgBoxResult.No Then
                Exit Sub
            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub
            Else

            End If
        End If

        Try
            OpenFileDialog.Filter = "Cuelist Files|*.vcl"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True
            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using FileStreamLoadCueList As New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                    Dim ReaderSerialize As New BinaryReader(FileStreamLoadCueList)
                    Dim BinarySerialize As New BinaryFormatter() With {.Binder = New FileTypesBinder}

                    If ReaderSerialize.ReadInt32() <> 1 Then Throw New Exception

                    ' The deserialized cuelist is copied into the working copy and then into slot
                    ' CueListNumber, regardless of the Number stored in the file.
                    ActualCuelist.Copy(CType(BinarySerialize.Deserialize(FileStreamLoadCueList), CueList))
                    ReaderSerialize.Close()
                End Using
                ' Marking the cuelist active makes the show save count and write this slot.
                ActualCuelist.Active = True
                CueListArray(CueListNumber).Copy(ActualCuelist)
                ListViewCueList.Items(CueListNumber).ForeColor = Color.Black
                ListViewCueList.Items(CueListNumber).SubItems(1).Text = CStr(ActualCuelist.Name)
                ActualizeCueList()
                ' Only the cuelist flag is cleared, so Valuechanged.All keeps signalling that the
                ' show differs from the saved file.
                Valuechanged.CueList = False
            End If
        Catch
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItemSaveSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveSequence.Click
        Try

            SaveFileDialog.Filter = "Sequence Files|*.vsq"
            ' The default name comes from TextBoxSequence, so what the user has typed there
            ' becomes the suggested file name.
            SaveFileDialog.FileName = TextBoxSequence.Text
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True
            If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using FileStreamSaveSequence As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    Dim BinarySerialize As New BinaryFormatter()
                    Dim WriterSerialize As New BinaryWriter(FileStreamSaveSequence)

                    ' The marker 1 here is the same value cuelist files use. A sequence loader
                    ' checks only this integer before casting the object.
                    WriterSerialize.Write(1)

                    BinarySerialize.Serialize(FileStreamSaveSequence, ActualSequence)
                    WriterSerialize.Close()
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuItemLoadSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadSequence.Click

        ' An active sequence slot needs a Yes answer before it is replaced.
        If SequenceArray(SequenceNumber).Active = True Then
            Result = MessageBox.Show(Language.GetString("OverrideSequence"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If Result = MsgBoxResult.No Then
                Exit Sub
            ElseIf Result = MsgBoxResult.Cancel Then
                Exit Sub
            Else

            End If
        End If

        Try
            OpenFileDialog.Filter = "Sequence Files|*.vsq"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True
            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using FileStreamLoadSequence As New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                    Dim ReaderSerialize As New BinaryReader(FileStreamLoadSequence)
                    Dim BinarySerialize As New BinaryFormatter() With {.Binder = New FileTypesBinder}

                    ' A wrong marker throws before deserializing. A cuelist file that passes the
                    ' marker check fails at the cast to Sequence, and both cases end in the
                    ' WrongFile message.
                    If ReaderSerialize.ReadInt32() <> 1 Then Throw New Exception

                    ActualSequence.Copy(CType(BinarySerialize.Deserialize(FileStreamLoadSequence), Sequence))
                    ReaderSerialize.Close()
                End Using
                ActualSequence.Active = True
                ' The sequence lands in slot SequenceNumber, and the list row is updated by hand
                ' before ActualizeSequence.
                SequenceArray(SequenceNumber).Copy(ActualSequence)
                ListViewSequence.Items(SequenceNumber).ForeColor = Color.Black
                ListViewSequence.Items(SequenceNumber).SubItems(1).Text = CStr(ActualSequence.Name)
                ActualizeSequence()
                ' Only the sequence flag is cleared. Valuechanged.All keeps its value until the
                ' whole show is saved.
                Valuechanged.Sequence = False
            End If
        Catch
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
