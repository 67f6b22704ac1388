Option Strict On
Imports System.IO
Imports System.Windows.Forms

Public Class VB_Heaven_Com_FileCopyProgressBar
    Inherits System.Windows.Forms.ProgressBar

    Private PrivWarnExistsCopy As Boolean = True
    Private PrivMessage As String = ""

    ''' <summary>
    ''' FileCopy stops on its next pass once this is set, and clears it, so the next copy runs.
    ''' </summary>
    Public CancelCopy As Boolean

    Public Property WarnExistsCopy() As Boolean
        Get
            Return PrivWarnExistsCopy
        End Get
        Set(ByVal value As Boolean)
            PrivWarnExistsCopy = value
        End Set
    End Property

Public Property Message() As String
    Get
        Return PrivMessage
    End Get
    Set(ByVal value As String)
        PrivMessage = Value
    End Set
End Property


Public Function FileCopy(ByVal SourceFile As String, ByVal Destination As String) As Boolean

    Dim I As Integer, LastBlock As Integer, SourceLength As Long
    Dim Buffer As String
    
    Try
   
        Value = 0 ' Reset progress bar.

        Buffer = Space(256) ' Set buffer.
        
        ' If destination file exists, ask to overwrite.
        If Dir(Destination) <> "" Then
        If WarnExistsCopy = True Then
            If Message = vbNullString Then
                If MessageBox.Show(" already exists. Copy over old file? ", "", System.Windows.Forms.MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = System.Windows.Forms. DialogResult.Cancel Then
                    Return False
                End If
            Else
                If MessageBox.Show(Message, "", System.Windows.Forms.MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Cancel Then
                    Return False
                End If
            End If
        End If
        ' Remove the old file so no old data is left behind.
        Kill(Destination)
        End If

        ' Get length of source file.
        SourceLength = FileLen(SourceFile)

        ' Calculate total iterations for Do loop & set Progress bar.
        LastBlock = CInt(SourceLength / 256)
        Me.Minimum = 0
        Me.Maximum = 1 + LastBlock

        ' Open files.
        FileOpen(1, SourceFile, OpenMode.Binary)
        FileOpen(2, Destination, OpenMode.Binary)

        ' Perform copy.
        Me.Visible = True
        For I = 0 To LastBlock
            If CancelCopy <> True Then
                ' Shrink the buffer for the last partial block.
                If SourceLength - CLng(I) * 256 < 256 Then
                    ' CInt rounds to nearest, so LastBlock can exceed the whole blocks: 700 bytes
                    ' gives LastBlock = 3, and block 3 starts past the end, where Max keeps the
                    ' size at zero.
                    Buffer = Space(CInt(Math.Max(0, SourceLength - CLng(I) * 256)))
                End If
                ' Get 256 bytes from 1 file and put in another.
                If Buffer.Length > 0 Then
                    FileGet(1, Buffer)
                    FilePut(2, Buffer)
                End If
                ' Increase progress bar.
                Me.Value = I
                ' Lets the bar repaint and lets a click set CancelCopy while the loop runs.
                Application.DoEvents()
            Else
                ' Otherwise, close files, zero progress bar and exit the function.
                FileClose(1)
                FileClose(2)
                Me.Value = 0
                CancelCopy = False
                Return False
            End If
        Next
        ' Close files.
        FileClose(1)
        FileClose(2)

        Return True

        ' Error handling.
    Catch ex As Exception
        ' The files are closed so that the next copy can open them again.
        FileClose(1, 2)
        ' Only the message is kept; the original exception type and stack trace are lost.
        Throw New Exception(ex.Message)
    End Try
End function

End Class
