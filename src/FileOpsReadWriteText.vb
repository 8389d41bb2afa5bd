Imports System.IO

''' <summary>
''' Saves TextSave to a file chosen in the given SaveFileDialog, filtered to one extension.
''' </summary>
Public Class FileOpsReadWriteText

    Public TextSave As String
    ''' <summary>
    ''' The chosen path without its extension, set by a successful FileSaveText.
    ''' </summary>
    Public FileName As String
    Private ReadOnly Extension As String
    Private ReadOnly Description As String
    Private ReadOnly Dialog As SaveFileDialog

    Public Sub New(ByVal Extension As String, ByVal Description As String, ByVal Dialog As SaveFileDialog)
        Me.Extension = Extension
        Me.Description = Description
        Me.Dialog = Dialog
    End Sub

    ''' <summary>
    ''' False when the dialog is cancelled or the file cannot be written.
    ''' </summary>
    Public Function FileSaveText() As Boolean
        Dialog.Filter = Description & " (*." & Extension & ")|*." & Extension
        Dialog.DefaultExt = Extension
        If Dialog.ShowDialog() <> DialogResult.OK Then Return False
        Try
            File.WriteAllText(Dialog.FileName, TextSave)
        Catch ex As Exception
            Return False
        End Try
        FileName = Path.Combine(Path.GetDirectoryName(Dialog.FileName), Path.GetFileNameWithoutExtension(Dialog.FileName))
        Return True
    End Function

End Class
