''' <summary>
''' Shows and edits the 512-entry ActualSequence.Table in a ListView. Each row's text is the stored
''' value plus one, and its subitem is the one-based row position. Load creates all 512 rows from
''' the table. Import, reset, the up/down buttons and in-place label edits then change the table and
''' rewrite the matching row text, so the two stay in step, and they set Valuechanged.Sequence. The
''' other handlers index rows 0 to 511 and so rely on Load having created them first.
''' </summary>
Public Class SequenceTable

    ''' <summary>
    ''' Assigned on Load and read only when a typed value is rejected, to show the error text.
    ''' </summary>
    Private Language As Resources.ResourceManager                            'used for translation

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' These four handlers have no Handles clause, so they are wired up here once per instance.
        AddHandler ButtonReset.Click, AddressOf ButtonReset_Click
        AddHandler ButtonDown.Click, AddressOf ButtonDown_Click
        AddHandler ButtonUp.Click, AddressOf ButtonUp_Click
        AddHandler ListViewTable.AfterLabelEdit, AddressOf ListViewTable_AfterLabelEdit
    End Sub

    Private Sub SequenceTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Language = New Resources.ResourceManager("DMX_Programmiertool.SequenceStrings", GetType(SequenceTable).Assembly)      'get string table to activate translation

        Dim i As Integer                            'counter variable
        For i = 0 To 511
            ' The table holds zero-based values, so a stored 0 is shown as "1".
            Dim listItem As ListViewItem = ListViewTable.Items.Add(Convert.ToString(ActualSequence.Table(i) + 1))        'add item
            listItem.SubItems.Add(i + 1)        'add subitem
        Next

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        'Description: Close Dialog

        Me.Close()
    End Sub

    Private Sub ButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click
        'Description: Selects all items in the ListView

        Dim SelectAll As Integer
        For SelectAll = 0 To 511
            ' The 1 is converted to True.
            ListViewTable.Items.Item(SelectAll).Selected = 1
        Next SelectAll
    End Sub

    Private Sub ButtonImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonImport.Click
        'Description: Import actual sequence table

        Dim counter As Integer

        Call GetSequenceTable()

        For counter = 0 To 511
            ' Overwrites every row text from the table after the import call, without rebuilding
            ' the rows.
            ListViewTable.Items.Item(counter).Text = Convert.ToString(ActualSequence.Table(counter) + 1)
        Next counter

        Valuechanged.Sequence = 1
    End Sub

    ' The next four are the twins of MappingTable's handlers, on ActualSequence.Table.
    Private Sub ButtonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim counter As Integer
        For counter = 0 To 511
            ' Restores the identity order: row i holds i and shows i+1.
            ActualSequence.Table(counter) = counter
            ListViewTable.Items.Item(counter).Text = Convert.ToString(counter + 1)
        Next counter
        Valuechanged.Sequence = True
    End Sub

    Private Sub ButtonUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim counter As Integer
        For counter = 0 To 511
            If ListViewTable.Items.Item(counter).Selected Then
                ' Wraps at the top, so 511 (shown 512) becomes 0 (shown 1).
                ActualSequence.Table(counter) = (ActualSequence.Table(counter) + 1) Mod 512
                ListViewTable.Items.Item(counter).Text = Convert.ToString(ActualSequence.Table(counter) + 1)
            End If
        Next counter
        Valuechanged.Sequence = True
    End Sub

    Private Sub ButtonDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim counter As Integer
        For counter = 0 To 511
            If ListViewTable.Items.Item(counter).Selected Then
                ' Wraps at the bottom, so 0 (shown 1) becomes 511 (shown 512).
                ActualSequence.Table(counter) = IIf(ActualSequence.Table(counter) = 0, 511, ActualSequence.Table(counter) - 1)
                ListViewTable.Items.Item(counter).Text = Convert.ToString(ActualSequence.Table(counter) + 1)
            End If
        Next counter
        Valuechanged.Sequence = True
    End Sub

    ''' <summary>
    ''' Only digits from 1 to 512 are taken, stored zero-based.
    ''' </summary>
    Private Sub ListViewTable_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LabelEditEventArgs)
        ' A Nothing label means the edit ended without a change, so nothing is stored or flagged.
        If e.Label Is Nothing Then Exit Sub
        If e.Label.Length = 0 Then e.CancelEdit = True : Exit Sub
        ' The Like pattern matches any non-digit character, so Not leaves digit-only text. AndAlso
        ' converts to a number only after that check. For example, "512" is stored as 511, while
        ' "0", "513" and "12a" are rejected.
        If Not (e.Label Like "*[!0-9]*") AndAlso (e.Label >= 1 And e.Label <= 512) Then
            ' e.Item is the row index, which equals the table index.
            ActualSequence.Table(e.Item) = e.Label - 1
            Valuechanged.Sequence = True
        Else
            ' Cancelling puts the previous text back, so the row still matches the unchanged
            ' table.
            e.CancelEdit = True
            MessageBox.Show(Language.GetString("CheckChannelValues"), Language.GetString("Titel"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
    End Sub


End Class
