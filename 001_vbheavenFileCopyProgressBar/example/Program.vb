Imports System.Windows.Forms

''' <summary>
''' Copies the file named by the first argument to the second with the FileCopy control on a form,
''' and prints what FileCopy returned.
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Dim window As New Form With {.Text = "FileCopy example"}
        Dim bar As New vb_heaven_FileCopyProgressBar.VB_Heaven_Com_FileCopyProgressBar With {.Dock = DockStyle.Top}
        window.Controls.Add(bar)
        window.Show()
        Console.WriteLine("FileCopy returned " & bar.FileCopy(args(0), args(1)))
    End Sub
End Module
