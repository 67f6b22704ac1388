Public Class FrmException

    ''' <summary>
    ''' Saves the exceptions when the form closes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmException_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs on every close, including the window's close button, not only Done.
        Call ClosingForm()
    End Sub

    ''' <summary>
    ''' Initialize form and load exceptions
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmException_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim arrayExceptions() As String
        Dim i As Long
        ' An empty setting splits into one empty piece, and "A||B" has an empty middle piece; the
        ' loop skips both.
        arrayExceptions = My.Settings.Exceptions.Split("|")
        lbExceptions.Items.Clear()
        For i = 0 To UBound(arrayExceptions)
            If arrayExceptions(i).Length <> 0 Then
                lbExceptions.Items.Add(arrayExceptions(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds an exception to the listbox
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmdAddException_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddException.Click
        ' Stored items are always upper case, so checking the upper-cased text catches a duplicate
        ' in any typed case, e.g. "temp" matches "TEMP".
        If lbExceptions.Items.Contains(UCase(tbImportException.Text)) Then
            tbImportException.Text = ""
            Exit Sub
        End If
        ' Empty input is ignored; the box is cleared on every path.
        If tbImportException.Text.Length = 0 Then
            tbImportException.Text = ""
            Exit Sub
        End If
        lbExceptions.Items.Add(UCase(tbImportException.Text))
        tbImportException.Text = ""
    End Sub

    ''' <summary>
    ''' Closes this form; the exceptions are saved while it closes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing form preparation. When this form closes, save the exceptions in settings
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClosingForm()
        Dim strExceptions As String = ""
        For Each item As String In lbExceptions.Items
            ' The separator goes only between items, so "A","B" saves as "A|B" and an empty list
            ' as "", matching the split in Load.
            If Not strExceptions.Length = 0 Then strExceptions = strExceptions & "|"
            strExceptions = strExceptions & item
        Next
        My.Settings.Exceptions = strExceptions
    End Sub

    ''' <summary>
    ''' Remove exception
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        lbExceptions.Items.Remove(lbExceptions.SelectedItem)
    End Sub
End Class
