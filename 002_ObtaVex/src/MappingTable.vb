Imports System.Resources

Public Class MappingTable

#Region " Deklarationen "

    Private Language As System.Resources.ResourceManager
    ''' <summary>
    ''' Holds zero-based output channels, one per hardware channel 0 to 95. The list shows each
    ''' value plus one.
    ''' </summary>
    Private Mapping(95) As Integer
    ' True while Mapping holds the table of file 1 (loaded from file 1 at start)
    Private MappingShowsFile1 As Boolean = True

#End Region

#Region " Form_Load "

    Private Sub Mapping_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Identical As Boolean = True
        ' Resourcemanger für die Sprache initialisieren
        Language = New System.Resources.ResourceManager("ObtaVex.MappingStrings", GetType(MappingTable).Assembly)
        ' in das lokal Array kopieren
        GlobalVariables.MappingFile_1.CopyTo(Mapping, 0)

        For X As Integer = 0 To 95
            ' The item text is the one-based mapped value, and the subitem is the one-based
            ' hardware index.
            With ListViewMapping.Items.Add(Convert.ToString(Mapping(X) + 1))
                .SubItems.Add(CStr(X + 1))
            End With
            ' Indikator ob die Mappings beider Dateien gleich sind
            If GlobalVariables.MappingFile_1(X) <> GlobalVariables.MappingFile_2(X) Then Identical = False
        Next

        ' When the checkbox is already checked, assigning True raises no CheckedChanged. The
        ' radios must therefore be disabled here directly.
        If Identical = True Then
            ' Die Mappings sind gleich, also keine Unterschiede, also auch keine Wahl der Datei nötig
            RadioButtonFile1.Enabled = False
            RadioButtonFile2.Enabled = False
            CheckBoxDublicate.Checked = True
        Else
            ' die Mappings unterscheiden sich, also die Wahl der Datei freigeben
            RadioButtonFile1.Enabled = True
            RadioButtonFile2.Enabled = True
            CheckBoxDublicate.Checked = False
        End If
    End Sub

#End Region

#Region " Close "

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

#End Region

#Region " Labelbearbeitung für das Editieren der Channelnummer "

    Private Sub ListViewMapping_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles ListViewMapping.AfterLabelEdit
        ' abchecken falls nichts eingegeben wurde, minimum move !!!
        Dim CodeConverter As New System.Text.ASCIIEncoding
        Dim ASCIIBytes As Byte()

        ' A cancelled edit leaves Mapping unchanged; an empty one is cancelled, so the item keeps
        ' its number.
        If e.Label Is Nothing Then Return
        If e.Label.Length = 0 Then e.CancelEdit = True : Return
        ' jedes Zeichen des Labels als Array überprüfen
        Dim CharArray As Char() = e.Label.ToCharArray
        For X As Integer = 0 To CharArray.Length - 1
            'ASCII werte auswerten ob eine Zahl eingegeben wurde
            ASCIIBytes = CodeConverter.GetBytes(CharArray(X).ToString())
            ' Only the digits 0x30 to 0x39 are accepted. ASCIIEncoding turns non-ASCII characters
            ' into '?', so those are refused as well.
            If ASCIIBytes(0) < &H30 Or ASCIIBytes(0) > &H39 Then
                ' kein zulässiges Zeichen, daher bearbeitung abbrechen
                e.CancelEdit = True
                MessageBox.Show(Language.GetString("CheckChannelValues"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        Next

        ' The typed number is one-based and is stored zero-based. For example, typing "12" stores
        ' 11.
        If CDbl(e.Label) >= 1 And CDbl(e.Label) <= 96 Then
            ' Array muss nullbasierend sein, Mapping aber stellt die 1 basierende Kanalnummer dar, daher -1 für das Array 
            Mapping(e.Item) = CInt(CDbl(e.Label) - 1)
        Else
            ' soll auch auf keinen fall gehen und wird abgefangen
            e.CancelEdit = True
            MessageBox.Show(Language.GetString("CheckChannelValues"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

#Region " buttons up,down,select,reset "

#Region "  sort up "

    Private Sub ButtonUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUp.Click
        For X As Integer = 0 To 95
            ' Wenn selektiert ist
            If ListViewMapping.Items(X).Selected = True Then
                ' Spezialfall für überlauf falls der höchtste Wert übersschritten wird
                If Mapping(X) = 95 Then
                    ListViewMapping.Items(X).Text = 1.ToString
                    Mapping(X) = 0
                Else
                    ListViewMapping.Items(X).Text = (Mapping(X) + 2).ToString
                    Mapping(X) = Mapping(X) + 1
                End If
            End If
        Next
    End Sub

#End Region

#Region "  sort down "

    Private Sub ButtonDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDown.Click
        For X As Integer = 0 To 95
            ' Wenn selektiert ist
            If ListViewMapping.Items(X).Selected = True Then
                ' Spezialfall für unterlauf falls der niedrigste Wert unterschritten wird
                If Mapping(X) = 0 Then
                    ListViewMapping.Items(X).Text = 96.ToString
                    Mapping(X) = 95
                Else
                    ListViewMapping.Items(X).Text = Mapping(X).ToString
                    Mapping(X) = Mapping(X) - 1
                End If
            End If
        Next
    End Sub

#End Region

#Region "  select all "

    Private Sub ButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click
        For X As Integer = 0 To 95
            ListViewMapping.Items(X).Selected = True
        Next
    End Sub

#End Region

#Region "  resest "

    Private Sub ButtonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReset.Click
        For X As Integer = 0 To 95
            ' Restores the identity mapping: hardware channel X maps to X.
            Mapping(X) = X
            ListViewMapping.Items(X).Text = (X + 1).ToString
        Next
    End Sub

#End Region

#End Region

#Region " Scetch "

    ''' <summary>
    ''' Closing is cancelled while any zero-based channel 0 to 95 gets -1 from Converts.Search.
    ''' Since 96 slots must hold 96 different values, no value can appear twice once this passes.
    ''' </summary>
    Private Sub BeforeClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Abfrage ob jede Hardwareadressse genau einmal im Mapping vorkommt.
        For X As Integer = 0 To 95
            If Converts.Search(X, Mapping) = -1 Then
                MessageBox.Show(Language.GetString("WrongMapping"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Return
            End If
        Next

        ' mapping in die globalen werte zurückführen
        If CheckBoxDublicate.Checked = True Then
            Mapping.CopyTo(GlobalVariables.MappingFile_1, 0)
            Mapping.CopyTo(GlobalVariables.MappingFile_2, 0)
        ElseIf RadioButtonFile1.Checked = True Then
            Mapping.CopyTo(GlobalVariables.MappingFile_1, 0)
        Else
            Mapping.CopyTo(GlobalVariables.MappingFile_2, 0)
        End If
    End Sub

#End Region

#Region " Radiobuttons "

    ''' <summary>
    ''' Handles Click rather than CheckedChanged. If the edited table is incomplete, the previous
    ''' radio choice is restored and the edits stay in the list. Otherwise the edits are saved to
    ''' the file being left before the chosen file is loaded. Reversing the two copies would lose
    ''' the edits.
    ''' </summary>
    Private Sub RadioButtonsMappfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonFile1.Click, RadioButtonFile2.Click
        ' die bereits angezeigte Datei wurde erneut angeklickt, nichts zu tun
        If (sender Is RadioButtonFile1) = MappingShowsFile1 Then Return
        ' abchecken of die Jeweiligen Werte Zulässig sind
        For X As Integer = 0 To 95
            If Converts.Search(X, Mapping) = -1 Then
                If sender Is RadioButtonFile1 Then
                    RadioButtonFile1.Checked = False
                    RadioButtonFile2.Checked = True
                Else
                    RadioButtonFile2.Checked = False
                    RadioButtonFile1.Checked = True
                End If
                MessageBox.Show(Language.GetString("WrongMapping"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        Next
        ' das Mapping aktualisieren
        MappingShowsFile1 = RadioButtonFile1.Checked
        If RadioButtonFile1.Checked = True Then
            Mapping.CopyTo(GlobalVariables.MappingFile_2, 0)
            GlobalVariables.MappingFile_1.CopyTo(Mapping, 0)
            ' das Listview anpassen
            For X As Integer = 0 To 95
                ListViewMapping.Items(X).Text = CStr(Mapping(X) + 1)
            Next
        ElseIf RadioButtonFile2.Checked = True Then
            Mapping.CopyTo(GlobalVariables.MappingFile_1, 0)
            GlobalVariables.MappingFile_2.CopyTo(Mapping, 0)
            ' das Listview anpassen
            For X As Integer = 0 To 95
                ListViewMapping.Items(X).Text = CStr(Mapping(X) + 1)
            Next
        End If

    End Sub

#End Region

#Region " CheckBox "

    Private Sub CheckBoxDublicate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxDublicate.CheckedChanged
        ' Falls die Checkbox angewählt wurde, werden die Radiobuttons gesperrt, da beide Dateien das gleiche Mapping bekommen
        If CheckBoxDublicate.Checked = True Then
            RadioButtonFile1.Enabled = False
            RadioButtonFile2.Enabled = False
        Else
            RadioButtonFile1.Enabled = True
            RadioButtonFile2.Enabled = True
        End If
    End Sub

#End Region

End Class
