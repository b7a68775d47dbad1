Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class MainDialog
    Inherits System.Windows.Forms.Form

#Region "Menüs"

#Region "Datei"

#Region "Programmierdatei speichern"

    ''' <summary>
    ''' Writes the whole program to one .eds file. A header of primitive values goes out through
    ''' BinaryWriter, then BinaryFormatter graphs are appended to the same FileStream in a fixed
    ''' order: Mapping, DeviceRGB, every active cue, every active cuelist, every active sequence and
    ''' every active supercue. A reader has to consume the pieces in exactly this order, because
    ''' they are written back to back.
    ''' </summary>
    Private Sub MenuItemSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSave.Click
        ' Declared outside the Try so the Finally block can close the stream on every path,
        ' including when a write throws halfway.
        Dim DataPool As FileStream = Nothing
        Try

            ' The dialog is pre-filled with the last used name and folder. RestoreDirectory puts
            ' the process working directory back after the dialog closes.
            SaveFileDialog.Filter = "*.eds|*.eds"
            SaveFileDialog.FileName = FileName
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True

            If SaveFileDialog.ShowDialog() = DialogResult.OK Then

                ' FileName, FolderName and the window title are updated from the chosen path
                ' before anything is written, so they already show the new file even if the write
                ' below fails.
                Dim ActualFile As New FileInfo(SaveFileDialog.FileName)
                FileName = ActualFile.Name
                FolderName = ActualFile.DirectoryName
                Text = Language.GetString("Titel") + " - " + FileName

                StatusBar.Panels(1).Text = Language.GetString("StatusBarTextSave") + " " + FileName + "..."
                ProgressBarSave.Value = 0
                ProgressBarSave.Maximum = 100
                ProgressBarSave.Visible = True

                ' Taken before the write starts, so FileDate changes even when the save later
                ' fails.
                FileDate = Now

                ' Layout stays suspended until the Finally block resumes it.
                Me.SuspendLayout()

                StartWait()

                ' FileMode.Create empties an existing file of the same name before writing starts.
                DataPool = New FileStream(SaveFileDialog.FileName, FileMode.Create)
                ' Writer and formatter share DataPool, so header values and serialized graphs land
                ' in the stream in the order the calls are made.
                Dim SaveFile As New BinaryWriter(DataPool)
                Dim DataTransfer As New BinaryFormatter

                ' This first pass only counts active slots of each kind, so the counts can go into
                ' the header ahead of the objects. One 0 to 511 loop covers 512 cue slots, and the
                ' smaller limits guard 63 cuelist slots (0 to 62), 63 sequence slots (0 to 62) and
                ' 31 supercue slots (0 to 30).
                Dim i, CueCount, CuelistCount, SequenceCount, SupercueCount As Integer

                ''Anzahl der Cues/Cuelisten/Sequencen/Supercue bestimmen
                For i = 0 To 511

                    ''Cues zählen
                    If CueArray(i).Active = True Then
                        CueCount += 1
                    End If

                    ''Cuelisten zählen
                    If i <= 62 Then
                        ' The i <= 62 guard keeps the index inside the smaller cuelist and
                        ' sequence ranges while the loop continues to 511 for cues.
                        If CueListArray(i).Active = True Then
                            CuelistCount += 1
                        End If
                    End If

                    ''Sequences zählen
                    If i <= 62 Then
                        If SequenceArray(i).Active = True Then
                            SequenceCount += 1
                        End If
                    End If

                    ''Supercue zählen
                    If i <= 30 Then
                        If SuperCueArray(i).Active = True Then
                            SupercueCount += 1
                        End If
                    End If

                Next


                ''Infodaten abspeichern
                SaveFile.Write(Version)
                ' After Version, the header fields follow in this fixed order. The four counts
                ' equal the number of objects of each kind serialized below, because both passes
                ' test the same Active flag. For example, three active cues write CueCount 3 and
                ' then three cue graphs.
                SaveFile.Write(DeviceMatrixHeight)
                SaveFile.Write(DeviceMatrixLength)
                SaveFile.Write(Channels)
                SaveFile.Write(CueCount)
                SaveFile.Write(CuelistCount)
                SaveFile.Write(SequenceCount)
                SaveFile.Write(SupercueCount)
                SaveFile.Write(EIBCommand)
                SaveFile.Write(MaxDevices)
                SaveFile.Write(TimeBase)

                ''Mapping abspeichern
                DataTransfer.Serialize(DataPool, Mapping)

                ''DeviceRGB Abspeichern
                DataTransfer.Serialize(DataPool, DeviceRGB)

                ' Mapping and DeviceRGB have been serialized right after the header by this point.
                ' The progress values 10, 40, 70, 80 and 100 mark the end of each section, not a
                ' measured share of bytes.
                ProgressBarSave.Value = 10

                ''Alle Cues von oben beginnend speichern
                For i = 0 To 511

                    If CueArray(i).Active = True Then

                        ' Each cue is stamped with its array index before serializing, so the slot
                        ' travels inside the saved object. This also changes Number on the
                        ' in-memory cue. For example, the active cue in slot 7 is saved with
                        ' Number 7.
                        CueArray(i).Number = i

                        DataTransfer.Serialize(DataPool, CueArray(i))

                    End If

                Next

                ProgressBarSave.Value = 40

                ''Alle Cuelisten von oben beginnend speichern
                For i = 0 To 62

                    If CueListArray(i).Active = True Then

                        ' Cuelists get the same index stamping, for slots 0 to 62.
                        CueListArray(i).Number = i

                        DataTransfer.Serialize(DataPool, CueListArray(i))

                    End If

                Next

                ProgressBarSave.Value = 70

                ''Alle Sequencen von oben beginnend speichern
                For i = 0 To 62

                    If SequenceArray(i).Active = True Then

                        ' Sequences get the same index stamping, for slots 0 to 62.
                        SequenceArray(i).Number = i

                        DataTransfer.Serialize(DataPool, SequenceArray(i))

                    End If

                Next

                ProgressBarSave.Value = 80

                ''Alle Supercue von oben beginnend speichern
                For i = 0 To 30

                    If SuperCueArray(i).Active = True Then

                        ' Supercues get the same index stamping, for slots 0 to 30.
                        SuperCueArray(i).Number = i

                        DataTransfer.Serialize(DataPool, SuperCueArray(i))

                    End If

                Next

                ' Closing SaveFile also closes DataPool beneath it. Valuechanged.All is cleared
                ' only after every write has succeeded, so an exception leaves it unchanged.
                ProgressBarSave.Value = 100

                ''Datei schließen
                SaveFile.Close()

                ''Keine Änderungen mehr vorhanden
                Valuechanged.All = False

            End If


        Catch WrongProgramError As Exception
            ' Any exception from opening, writing or serializing ends up here with the generic
            ' SaveError message. The exception itself is neither shown nor rethrown.
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs whether the save succeeded, failed or the dialog was cancelled. Closing
            ' DataPool again after SaveFile already closed it has no further effect.
            If DataPool IsNot Nothing Then DataPool.Close()
            StatusBar.Panels(1).Text = ""
            ProgressBarSave.Visible = False
            StopWait()
            Me.ResumeLayout()
        End Try
    End Sub

#End Region ''Progrmmierdatei speichern

#Region "Cue-Datei speichern"

    ''' <summary>
    ''' Saves only the cue being edited, ActualCue, to a .cue file: first the Version value through
    ''' BinaryWriter, then the cue graph through BinaryFormatter. The matching loader accepts the
    ''' file only when that header reads back as the Int32 value 2.
    ''' </summary>
    Private Sub MenuItemSaveCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveCue.Click
        Try

            SaveFileDialog.Filter = "CUE Files|*.cue"
            ' The suggested file name is the cue's own name.
            SaveFileDialog.FileName = CStr(ActualCue.Name)
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True

            If SaveFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und DataTransfer Objekt erzeugen
                Using DataPool As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    ' The Using block disposes the stream even when serialization throws. On
                    ' success, the explicit SaveFile.Close below closes it first.
                    Dim DataTransfer As New BinaryFormatter
                    Dim SaveFile As New BinaryWriter(DataPool)

                    ''Dateiversion speichern
                    SaveFile.Write(Version)

                    ''Daten speichern
                    DataTransfer.Serialize(DataPool, ActualCue)

                    ''Datei schließen
                    SaveFile.Close()
                End Using

            End If

        Catch WrongProgramError As Exception
            ' Any failure shows SaveError. Saving only reads ActualCue, so the cue in memory is
            ' unchanged.
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region ''Cue-Datei speichern

#Region "Cue-Datei laden"

    ''' <summary>
    ''' Replaces the cue in slot CueNumber with one read from a .cue file, asking first when that
    ''' slot is active. It reads an Int32 header and requires it to be 2, deserializes a Cue, copies
    ''' it into ActualCue and from there into CueArray(CueNumber), then updates the list row and
    ''' redraws.
    ''' </summary>
    Private Sub MenuItemLoadCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadCue.Click

        ''Änderung des momentanen Cues mit Warnmeldung abfragen
        ''Wurde schon in der ReallyOverride Funktion erledigt! Hier nur falls die Funktion NUR für Cues benutzt wurde.
        If CueArray(CueNumber).Active = True Then
            ' Only Yes continues; No and Cancel both leave without changing anything. Cancel
            ' (Button3) is the default, so pressing Enter aborts. An inactive slot skips this
            ' question entirely.
            Result = MessageBox.Show(Language.GetString("OverrideCue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If Result = DialogResult.No Then
                Exit Sub
            ElseIf Result = DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        ''Datei öffnen
        Dim DataPool As FileStream = Nothing
        ' Declared outside the Try so Finally can close it even when the header check or
        ' deserialization throws.
        Try

            OpenFileDialog.Filter = "CUE Files|*.cue"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True

            If OpenFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und Datatransfer Objekt erstellen
                DataPool = New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                Dim LoadFile As New BinaryReader(DataPool)
                ' Type resolution during Deserialize goes through FileTypesBinder instead of the
                ' formatter's default lookup.
                Dim DataTransfer As New BinaryFormatter With {.Binder = New FileTypesBinder}

                ''Datei einlesen
                If LoadFile.ReadInt32() <> 2 Then
                    ' A header other than 2 is turned into an exception here, so it takes the same
                    ' WrongFile path as a failed deserialize.
                    Throw New Exception
                Else

                    ' The deserialized object is handed to ActualCue.Copy rather than assigned. A
                    ' graph that is not a Cue fails DirectCast with InvalidCastException and lands
                    ' in the Catch below.
                    ActualCue.Copy(DirectCast(DataTransfer.Deserialize(DataPool), Cue))

                    ''Datei schließen
                    LoadFile.Close()

                    ''Datei sichtbar machen
                    ActualCue.Active = True
                    ' Active is set on ActualCue before copying, so the array slot becomes active
                    ' too. The row is then drawn in black and column 1 shows the loaded name.
                    ' Valuechanged.Cue is cleared last, after ActualizeCue has redrawn the panel.
                    CueArray(CueNumber).Copy(ActualCue)
                    ListViewCue.Items(CueNumber).ForeColor = Color.Black
                    ListViewCue.Items(CueNumber).SubItems(1).Text = CStr(ActualCue.Name)

                    ''Panel neu zeichnen
                    ActualizeCue()

                    ''Keine Elementeänderungen
                    Valuechanged.Cue = False

                End If


            End If
        Catch MismatchException As Exception
            ' A missing or unreadable file, a wrong header, a failed deserialization or a wrong
            ' object type all produce the same WrongFile message.
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DataPool IsNot Nothing Then DataPool.Close()
        End Try

    End Sub

#End Region ''Cue-Datei laden

#Region "Cuelistdatei speichern"

    ''' <summary>
    ''' Works like the cue save, but writes ActualCuelist to a .dcl file with a Version header and
    ''' suggests the cuelist text box content as the file name.
    ''' </summary>
    Private Sub MenuItemSaveCueList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveCueList.Click
        Try

            SaveFileDialog.Filter = "Cuelist Files|*.dcl"
            SaveFileDialog.FileName = TextBoxCueList.Text
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True

            If SaveFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und DataTransfer Objekt erzeugen
                Using DataPool As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    ' A fresh formatter and writer are made per save; both write straight into
                    ' DataPool, header first.
                    Dim DataTransfer As New BinaryFormatter
                    Dim SaveFile As New BinaryWriter(DataPool)

                    ''Dateiversion speichern
                    SaveFile.Write(Version)

                    ''Daten speichern
                    DataTransfer.Serialize(DataPool, ActualCuelist)

                    ''Datei schließen
                    SaveFile.Close()
                End Using

            End If

        Catch WrongProgramError As Exception
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region ''Cuelistdatei speichern

#Region "Cuelistdatei laden"

    ''' <summary>
    ''' The cuelist counterpart of the cue loader. It confirms overwriting slot CueListNumber,
    ''' requires header 2, and deserializes a CueList through FileTypesBinder. It then copies the
    ''' result into ActualCuelist and CueListArray, updates the row and redraws.
    ''' </summary>
    Private Sub MenuItemLoadCueList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadCueList.Click

        ''Änderung der momentanen Cuelist mit Warnmeldung abfragen
        If CueListArray(CueListNumber).Active = True Then
            ' Same rule as for cues: only Yes continues, and Cancel is the default button.
            Result = MessageBox.Show(Language.GetString("OverrideCuelist"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If Result = DialogResult.No Then
                Exit Sub
            ElseIf Result = DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        ''Datei öffnen
        Dim DataPool As FileStream = Nothing
        Try

            OpenFileDialog.Filter = "Cuelist Files|*.dcl"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True

            If OpenFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und Datatransfer Objekt erstellen
                DataPool = New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                Dim LoadFile As New BinaryReader(DataPool)
                Dim DataTransfer As New BinaryFormatter With {.Binder = New FileTypesBinder}

                ''Datei einlesen
                If LoadFile.ReadInt32() <> 2 Then
                    ' A wrong header is routed into the WrongFile Catch below.
                    Throw New Exception
                Else

                    ' A graph that is not a CueList fails DirectCast and goes to the WrongFile
                    ' Catch.
                    ActualCuelist.Copy(DirectCast(DataTransfer.Deserialize(DataPool), CueList))

                    ''Datei schließen
                    LoadFile.Close()

                    ''Datei sichtbar machen
                    ActualCuelist.Active = True
                    ' Active is set before copying, so CueListArray(CueListNumber) becomes active.
                    ' Valuechanged.CueList is cleared after ActualizeCueList redraws.
                    CueListArray(CueListNumber).Copy(ActualCuelist)
                    ListViewCueList.Items(CueListNumber).ForeColor = Color.Black
                    ListViewCueList.Items(CueListNumber).SubItems(1).Text = CStr(ActualCuelist.Name)

                    ''Panel neu zeichnen
                    ActualizeCueList()

                    ''Keine Elementeänderungen
                    Valuechanged.CueList = False

                End If
            End If

        Catch MismatchException As Exception
            ' Every load failure shares this message; the stream is closed in Finally.
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DataPool IsNot Nothing Then DataPool.Close()
        End Try

    End Sub

#End Region ''Cuelistdatei laden

#Region "Sequencedatei speichern"

    ''' <summary>
    ''' Differs from the other single-item saves in one respect: the header is the literal Int32 2
    ''' rather than Version. That is exactly the value the sequence loader checks for.
    ''' </summary>
    Private Sub MenuItemSaveSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveSequence.Click
        Try

            SaveFileDialog.Filter = "Sequence Files|*.dsq"
            SaveFileDialog.FileName = CStr(TextBoxSequence.Text)
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True

            If SaveFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und DataTransfer Objekt erzeugen
                Using DataPool As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    Dim DataTransfer As New BinaryFormatter
                    Dim SaveFile As New BinaryWriter(DataPool)

                    ''Dateiversion speichern
                    SaveFile.Write(2)

                    ''Daten speichern
                    DataTransfer.Serialize(DataPool, ActualSequence)

                    ''Datei schließen
                    SaveFile.Close()
                End Using

            End If

        Catch WrongProgramError As Exception
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region ''Sequencedatei speichern

#Region "Sequencedatei laden"

    ''' <summary>
    ''' The sequence counterpart of the cue loader. It confirms overwriting slot SequenceNumber,
    ''' requires header 2, deserializes a Sequence, copies it into ActualSequence and SequenceArray,
    ''' updates the row and redraws.
    ''' </summary>
    Private Sub MenuItemLoadSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadSequence.Click

        ''Änderung der momentanen Sequence mit Warnmeldung abfragen
        If SequenceArray(SequenceNumber).Active = True Then
            ' Only Yes continues; No and the default Cancel both exit.
            Result = MessageBox.Show(Language.GetString("OverrideSequence"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If Result = DialogResult.No Then
                Exit Sub
            ElseIf Result = DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        ''Datei öffnen
        Dim DataPool As FileStream = Nothing
        Try

            OpenFileDialog.Filter = "Sequence Files|*.dsq"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True

            If OpenFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und Datatransfer Objekt erstellen
                DataPool = New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                Dim LoadFile As New BinaryReader(DataPool)
                Dim DataTransfer As New BinaryFormatter With {.Binder = New FileTypesBinder}

                ''Datei einlesen
                If LoadFile.ReadInt32() <> 2 Then
                    ' A wrong header is routed into the WrongFile Catch below.
                    Throw New Exception
                Else

                    ' A graph that is not a Sequence fails DirectCast and goes to the WrongFile
                    ' Catch.
                    ActualSequence.Copy(DirectCast(DataTransfer.Deserialize(DataPool), Sequence))

                    ''Datei schließen
                    LoadFile.Close()

                    ''Datei sichtbar machen
                    ActualSequence.Active = True
                    ' Active is set before copying, so the slot becomes active.
                    ' Valuechanged.Sequence is cleared after ActualizeSequence redraws.
                    SequenceArray(SequenceNumber).Copy(ActualSequence)
                    ListViewSequence.Items(SequenceNumber).ForeColor = Color.Black
                    ListViewSequence.Items(SequenceNumber).SubItems(1).Text = CStr(ActualSequence.Name)

                    ''Panel neu zeichnen
                    ActualizeSequence()

                    ''Keine Elementeänderungen
                    Valuechanged.Sequence = False

                End If
            End If
        Catch MismatchException As Exception
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DataPool IsNot Nothing Then DataPool.Close()
        End Try

    End Sub

#End Region ''Sequencedatei laden

#Region "Supercue speichern"

    ''' <summary>
    ''' Saves ActualSuperCue to a .dsc file with a Version header, suggesting the supercue text box
    ''' content as the name.
    ''' </summary>
    Private Sub MenuItemSaveSuperCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSaveSuperCue.Click

        Try

            SaveFileDialog.Filter = "Supercue Files|*.dsc"
            SaveFileDialog.FileName = CStr(TextBoxSuperCue.Text)
            SaveFileDialog.InitialDirectory = FolderName
            SaveFileDialog.RestoreDirectory = True

            If SaveFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und DataTransfer Objekt erzeugen
                Using DataPool As New FileStream(SaveFileDialog.FileName, FileMode.Create, FileAccess.ReadWrite)
                    Dim DataTransfer As New BinaryFormatter
                    Dim SaveFile As New BinaryWriter(DataPool)

                    ''Dateiversion speichern
                    SaveFile.Write(Version)

                    ''Daten speichern
                    DataTransfer.Serialize(DataPool, ActualSuperCue)

                    ''Datei schließen
                    SaveFile.Close()
                End Using

            End If

        Catch WrongProgramError As Exception
            MessageBox.Show(Language.GetString("SaveError"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region ''Supercue speichern

#Region "Supercue laden"

    ''' <summary>
    ''' The supercue counterpart of the cue loader, for slot SuperCueNumber and SuperCueArray.
    ''' </summary>
    Private Sub MenuItemLoadSuperCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLoadSuperCue.Click

        ''Änderung der momentanen Supercue mit Warnmeldung abfragen
        If SuperCueArray(SuperCueNumber).Active = True Then
            ' Only Yes continues; No and the default Cancel both exit.
            Result = MessageBox.Show(Language.GetString("OverrideSupercue"), Language.GetString("Titel"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button3)
            If Result = DialogResult.No Then
                Exit Sub
            ElseIf Result = DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        ''Datei öffnen
        Dim DataPool As FileStream = Nothing
        Try

            OpenFileDialog.Filter = "Supercue Files|*.dsc"
            OpenFileDialog.InitialDirectory = FolderName
            OpenFileDialog.RestoreDirectory = True

            If OpenFileDialog.ShowDialog() = DialogResult.OK Then

                ''Datei und Datatransfer Objekt erstellen
                DataPool = New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read)
                Dim LoadFile As New BinaryReader(DataPool)
                Dim DataTransfer As New BinaryFormatter With {.Binder = New FileTypesBinder}

                ''Datei einlesen
                If LoadFile.ReadInt32() <> 2 Then
                    ' A wrong header is routed into the WrongFile Catch below.
                    Throw New Exception
                Else

                    ' A graph that is not a SuperCue fails DirectCast and goes to the WrongFile
                    ' Catch.
                    ActualSuperCue.Copy(DirectCast(DataTransfer.Deserialize(DataPool), SuperCue))

                    ''Datei schließen
                    LoadFile.Close()

                    ''Panel neu zeichnen
                    ActualizeSupercue()

                    ''Datei sichtbar machen
                    ActualSuperCue.Active = True
                    ' ActualizeSupercue has already run once above, before Active is set and the
                    ' slot is copied. It runs again below after the list row is updated, so the
                    ' final redraw uses the finished state. Valuechanged.SuperCue is cleared after
                    ' that.
                    SuperCueArray(SuperCueNumber).Copy(ActualSuperCue)
                    ListViewSuperCue.Items(SuperCueNumber).ForeColor = Color.Black
                    ListViewSuperCue.Items(SuperCueNumber).SubItems(1).Text = CStr(ActualSuperCue.Name)

                    ''Panel neu zeichnen
                    ActualizeSupercue()

                    ''Keine Elementeänderungen
                    Valuechanged.SuperCue = False

                End If
            End If

        Catch MismatchException As Exception
            ' Every load failure shares this message; the stream is closed in Finally.
            MessageBox.Show(Language.GetString("WrongFile"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DataPool IsNot Nothing Then DataPool.Close()
        End Try

    End Sub

#End Region ''Supercue laden

#Region "Programm beenden"

    ''' <summary>
    ''' Me.Close raises the form's FormClosing and FormClosed events, the same as any other close.
    ''' </summary>
    Private Sub MenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemExit.Click ''Menüeintrag
        Me.Close()
    End Sub

#End Region ''Programm beenden

#End Region ''Datei

#Region "Bearbeiten"

#Region "Menüfokus aufheben"

    ''' <summary>
    ''' One handler serves the Popup event of both DataMenu and DownloadMenu, moving focus to the
    ''' toolbar whenever either menu opens.
    ''' </summary>
    Private Sub FocusMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataMenu.Popup, DownloadMenu.Popup

        ''Fokus auf Toolbar (Kein Fokus)
        ToolBar.Focus()

    End Sub

#End Region ''Menüfokus aufheben

#Region "Hauptmenü Cues"

    ''' <summary>
    ''' Switches the main area to the cue editor. It stops on CancelEvent or on declined unsaved
    ''' cuelist, sequence or supercue changes. Otherwise it shows PanelCue and hides the others,
    ''' sets toolbar and menu states for cue editing, redraws the current cue and selects its list
    ''' row.
    ''' </summary>
    Private Sub MenuItemCue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCue.Click ''Menüeintrag

        ''Kein Fokus zur besseren Übersicht. Farbe bleibt gleích und Hotkeys sind auch bei Focustausch anwendbar!
        ToolBar.Focus()

        ''Abbruch falls Panel auf nicht änderbar
        If CancelEvent Then
            ' When CancelEvent is True, the switch is abandoned before any panel, flag or button
            ' changes.
            Exit Sub
        End If

        ''Änderungen an Cuelist. Sequence oder Supercue mit Abbruchmöglichkeit
        If Valuechanged.CueList Or Valuechanged.Sequence Or Valuechanged.SuperCue Then
            ' Answering Yes discards only the three dirty flags; nothing is saved here.
            ' Valuechanged.Cue is not part of this check.
            If MessageBox.Show(Language.GetString("ChangeWithoutSave"), Language.GetString("Titel"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            Else
                Valuechanged.CueList = False
                Valuechanged.Sequence = False
                Valuechanged.SuperCue = False
            End If
        End If

        ''Panel zeichnen
        PanelCue.SuspendLayout()

        ''Panel verstecken
        PanelCueList.Hide()
        PanelSequence.Hide()
        PanelSuperCue.Hide()
        PanelNew.Hide()
        ''Panel anzeigen
        PanelCue.Show()

        ''Togglebuttons schalten
        ToolBarButtonCue.Pushed = True
        ' The four toolbar buttons act as a group in which only the cue button stays pushed.
        ToolBarButtonCueList.Pushed = False
        ToolBarButtonSequence.Pushed = False
        ToolBarButtonSuperCue.Pushed = False

        ''Toolbarbuttons freigeben
        ToolBarButtonSimulation.Enabled = False
        ' Simulation, Cut, Copy and Delete are disabled in the cue view, while ButtonRemote is
        ' enabled.
        ToolBarButtonCut.Enabled = False
        ToolBarButtonCopy.Enabled = False
        ToolBarButtonDelete.Enabled = False
        ButtonRemote.Enabled = True

        ''Befehlsriegel je nach Gerätegröße änderbar
        If DeviceSize + 5 >= 100 Then
            ' Plus is disabled once one more step of 5 would reach 100. DeviceSize 95 gives 100
            ' and disables it; 90 gives 95 and leaves it enabled.
            ToolBarButtonPlus.Enabled = False
        Else
            ToolBarButtonPlus.Enabled = True
        End If

        ' Minus mirrors Plus at the bottom. DeviceSize 10 gives 5 and disables it; 15 gives 10 and
        ' keeps it enabled.
        If DeviceSize - 5 <= 5 Then
            ToolBarButtonMinus.Enabled = False
        Else
            ToolBarButtonMinus.Enabled = True
        End If

        ''Infolabel editieren
        Label4.Text = CStr("Cue: " + (CueNumber + 1).ToString)
        ' Label4 above shows the slot number 1-based, so CueNumber 0 reads "Cue: 1".
        Label6.Text = CStr("Cue Generator")

        ''Menüpkt. aktivieren
        MenuItemSaveCue.Enabled = True
        ' Only the cue file entries are enabled. The cuelist, sequence and supercue load and save
        ' entries and Simulation are disabled below.
        MenuItemLoadCue.Enabled = True

        ''Menüpkt. deaktivieren
        MenuItemSaveCueList.Enabled = False
        MenuItemLoadCueList.Enabled = False
        MenuItemSaveSequence.Enabled = False
        MenuItemLoadSequence.Enabled = False
        MenuItemSaveSuperCue.Enabled = False
        MenuItemLoadSuperCue.Enabled = False
        MenuItemSimulation.Enabled = False

        ''Menüpkt. freigeben
        MenuItemSaveAs.Enabled = True
        MenuItemLoad.Enabled = True
        MenuItemULCues.Enabled = True

        ''Menüpkt. verbieten
        MenuItemULCueLists.Enabled = False
        MenuItemULSequences.Enabled = False
        MenuItemULSuperCues.Enabled = False
        ' Among the upload and download entries, only MenuItemULCues above and MenuItemDLCues are
        ' enabled.
        MenuItemDLCues.Enabled = True
        MenuItemDLCuelists.Enabled = False
        MenuItemDLSequences.Enabled = False
        MenuItemDLSupercues.Enabled = False
        MenuItemCut.Enabled = False
        MenuItemCopy.Enabled = False
        MenuItemDelete.Enabled = False
        MenuItemZoom.Enabled = True

        ''Einfügebuttonaktivierung
        If Clipboards.Cue Then
            ' Paste follows Clipboards.Cue: toolbar and menu paste are enabled exactly when that
            ' flag is True.
            ToolBarButtonPaste.Enabled = True
            MenuItemPaste.Enabled = True
        Else
            ToolBarButtonPaste.Enabled = False
            MenuItemPaste.Enabled = False
        End If

        ''Panel neu zeichnen
        ActualizeCue()

        ''Keine Elementeänderungen
        Valuechanged.All = True
        ' These are set after ActualizeCue, so whatever the redraw leaves in the flags is
        ' overwritten: All becomes True and Cue becomes False.
        Valuechanged.Cue = False

        ''Listview im Überblick immer selectieren. Damit man sieht welche Ebene ausgewählt ist
        ListViewCue.Items(CueNumber).Selected = True
        ' CueNumber must be a valid index into ListViewCue.Items. An out-of-range value throws
        ' here, after the panel has already switched.
        ListViewCue.Items(CueNumber).Focused = True

        ' Pairs with the PanelCue.SuspendLayout call at the start of the panel switch.
        PanelCue.ResumeLayout()

    End Sub

#End Region ''Hauptmenü Cues

#End Region

#End Region ''Menüs

End Class
