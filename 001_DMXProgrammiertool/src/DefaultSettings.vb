Option Strict On

Partial Public Class DefaultSettings

#Region " Initializations & Load"
    ''' <summary>
    ''' Load only copies GlobalVariables into the controls; the count boxes get fixed figures here,
    ''' and ButtonOK never reads them or the time base back.
    ''' </summary>
    Private Sub DefaultSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBoxPort.Text = CStr(GlobalVariables.Port)
        ComboBoxBaudRate.Text = CStr(GlobalVariables.BaudRate)
        RadioButtonAbs.Checked = GlobalVariables.Absolute
        ' Both buttons come from one flag, so exactly one of them starts checked.
        RadioButtonRel.Checked = Not GlobalVariables.Absolute
        TextBoxChannels.Text = CStr(512)
        TextBoxCues.Text = (512).ToString
        TextBoxCLSteps.Text = (173).ToString
        ' 31 * 2 + 1 = 63.
        TextBoxCuelists.Text = (31 * 2 + 1).ToString
        TextBoxSequences.Text = (31 * 2 + 1).ToString
        TextBoxSCSteps.Text = (512).ToString
        ' 15 * 2 + 1 = 31.
        TextBoxSupercues.Text = (15 * 2 + 1).ToString
        TextBoxFileName.Text = GlobalVariables.FileName
        TextBoxFileDate.Text = GlobalVariables.FileDate.ToString
        ' Values outside 0..255 throw here.
        NumericUpDowneib.Value = GlobalVariables.EIBCommand
        TextBoxTimeBase.Text = GlobalVariables.InternalTimeBase.ToString
        ' Inverted: checked means Warning is False.
        CheckBoxWarnings.Checked = Not GlobalVariables.Warning
    End Sub
#End Region

#Region " Buttons"
    ''' <summary>
    ''' Closes without touching GlobalVariables, so any edits are dropped.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Empty or non-numeric text in either box changes nothing.
        Dim Port, BaudRate As Integer
        ' Both boxes are parsed before any global is written, so a bad value leaves every setting
        ' unchanged and keeps the form open.
        If Not Integer.TryParse(ComboBoxPort.Text, Port) OrElse Not Integer.TryParse(ComboBoxBaudRate.Text, BaudRate) Then Exit Sub
        GlobalVariables.BaudRate = BaudRate
        GlobalVariables.Port = Port
        GlobalVariables.FileName = TextBoxFileName.Text
        Dim i As Integer
        Dim CharAscii As Char() = GlobalVariables.FileName.ToCharArray
        ' An empty file name gives upper bound -1, an empty array.
        ReDim GlobalVariables.AsciiChar(CharAscii.Length - 1)
        ' AsciiChar is rebuilt with one entry per character of the new name, so "ab" gives two
        ' entries.
        For i = 0 To CharAscii.Length - 1
            ' Asc goes through the ANSI code page, so non-ASCII characters keep their code-page
            ' byte.
            GlobalVariables.AsciiChar(i) = Convert.ToChar(Asc(CharAscii(i)))
        Next
        GlobalVariables.EIBCommand = CInt(NumericUpDowneib.Value)
        ' Undoes the inversion applied on load, so an unchanged box writes back the same Warning
        ' value.
        GlobalVariables.Warning = Not CheckBoxWarnings.Checked
        GlobalVariables.Absolute = RadioButtonAbs.Checked
        ' The form closes only after every global has been written.
        Close()
    End Sub
#End Region

End Class
