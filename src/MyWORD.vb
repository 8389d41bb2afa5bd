' Handles file attributes, launching and file-type checks for documents the program hands to other
' applications. The protect and unprotect methods set or clear the read-only bit on the resource
' file, the audit file or any path, and report a failed change through the shared Success value
' instead of throwing. The Open methods first look in the registry for a class key for the file's
' extension, then start the file through its shell association. OpenDocument, used for the .doc
' and .txt routes, also shows instructions first, makes the file read-only while it is open, and
' puts the old attributes back when the started program exits.
Imports System.IO
Imports Microsoft.Win32
Public Class MyWORD

    Structure ICSFile
        Dim FileName As String
        Dim Description As String
        Dim Summary As String
    End Structure

    Enum MSWordType
        None = 0
        Word97 = 1
        Exists = 2
    End Enum


    ''' <summary>
    ''' Adds ReadOnly to resource.org in the application folder and keeps every other attribute bit;
    ''' a file that is already read-only is left alone. GetAttr runs outside the Try, so a missing
    ''' file throws to the caller. A failed SetAttr shows a message and sets Success to Failure, and
    ''' a successful one leaves Success untouched.
    ''' </summary>
    Public Shared Sub WriteProtectResourceFile()
        Dim FullPathandFilename As String
        Dim FileAttr, FileAttrOld As FileAttribute
        FullPathandFilename = CombinePathAndBaseFileName(ApplicationFolder, "resource.org")
        FileAttrOld = GetAttr(FullPathandFilename)
        ' Example: attributes Archive (32) give 32 And 1 = 0, so the bit is added and 33 is
        ' written.
        If (FileAttrOld And FileAttribute.ReadOnly) = 0 Then
            Try
                FileAttr = FileAttrOld Or FileAttribute.ReadOnly
                SetAttr(FullPathandFilename, FileAttr)
            Catch ex As Exception
                MsgBox("Unable to set attributes", MsgBoxStyle.Critical, Title)
                Success = MenuReturnValues.Failure
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as WriteProtectResourceFile, applied to AuditFileName inside FolderSaveName.
    ''' </summary>
    Public Shared Sub WriteProtectAuditFile()
        Dim FullPathandFilename As String
        Dim FileAttr, FileAttrOld As FileAttribute
        FullPathandFilename = CombinePathAndBaseFileName(FolderSaveName, AuditFileName)
        FileAttrOld = GetAttr(FullPathandFilename)
        If (FileAttrOld And FileAttribute.ReadOnly) = 0 Then
            Try
                FileAttr = FileAttrOld Or FileAttribute.ReadOnly
                SetAttr(FullPathandFilename, FileAttr)
            Catch ex As Exception
                MsgBox("Unable to set attributes", MsgBoxStyle.Critical, Title)
                Success = MenuReturnValues.Failure
            End Try
        End If
    End Sub

    Public Shared Sub UnWriteProtectAuditFile()
        Dim FullPathandFilename As String
        FullPathandFilename = CombinePathAndBaseFileName(FolderSaveName, AuditFileName)
        UnWriteProtectFile(FullPathandFilename)
    End Sub
    Public Shared Sub UnWriteProtectFile(ByVal FullPathAndFilename As String)
        Dim FileAttr, FileAttrOld As FileAttribute
        FileAttrOld = GetAttr(FullPathAndFilename)
        ' The masked value is non-zero only when ReadOnly is set, and VB treats non-zero as True,
        ' so a writable file is left as it is.
        If FileAttrOld And FileAttribute.ReadOnly Then
            Try
                ' And Not clears only the ReadOnly bit: 33 And Not 1 gives 32, which leaves
                ' Archive in place.
                FileAttr = FileAttrOld And Not FileAttribute.ReadOnly
                SetAttr(FullPathAndFilename, FileAttr)
            Catch ex As Exception
                MsgBox("Unable to reset attributes", MsgBoxStyle.Critical, Title)
                Success = MenuReturnValues.Failure
                Exit Sub
            End Try
        End If
    End Sub

    Public Shared Sub OpenWordDocument(ByVal FullPathAndFilename As String)
        ' Without a .doc class key this returns with no message, unlike the PDF and XLS routes.
        If WordInstalled() Then
            OpenDocument(FullPathAndFilename, "word")
        Else
            Exit Sub
        End If
    End Sub

    Public Shared Sub OpenTextDocument(ByVal FullPathAndFilename As String)
        'No need to check that Noteapd is installed as this is always with us.
        OpenDocument(FullPathAndFilename, "txt")
    End Sub

    Public Shared Sub OpenPDFDocument(ByVal FullPathAndFilename As String)
        Dim Msg As String
        ' The PDF and XLS routes bypass OpenDocument, so the file is neither made read-only nor
        ' watched, and Success keeps its earlier value.
        If AdobeInstalled() = False Then
            Msg = "PDF Reader is not installed."
            MsgBox(Msg, MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        Try
            System.Diagnostics.Process.Start(FullPathAndFilename)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
        End Try
    End Sub

    Public Shared Sub OpenXLSDocument(ByVal FullPathAndFilename As String)
        Dim Msg As String
        If EXCELInstalled() = False Then
            Msg = "Excel is not installed."
            MsgBox(Msg, MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        Try
            System.Diagnostics.Process.Start(FullPathAndFilename)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
        End Try
    End Sub

    ''' <summary>
    ''' Editor is matched case-insensitively against "word" and "txt". It sets Success to Success
    ''' once the launch succeeds.
    ''' </summary>
    Public Shared Sub OpenDocument(ByVal FullPathAndFilename As String, ByVal Editor As String) 'Editor can be "Word" or "txt"
        Dim FileAttr, FileAttrOld As FileAttribute
        Dim bFileAttrWasWriteProtected As Boolean
        Dim myProcess As System.Diagnostics.Process
        Dim msg1, msg2 As String
        Dim Document As String
        ' Editor is lower-cased first, so "Word" and "WORD" both match; msg2 puts "your " only in
        ' front of the text editor name.
        Select Case Editor.ToLower
            Case "word"
                Document = "Word"
                msg2 = ""
            Case "txt"
                Document = "text editor"
                msg2 = "your "
        End Select
        ' Only the XP wording tells the user that the file has been made read-only.
        If IsXP Then
            msg1 = "The document you want to edit has been made read-only so that it can be re-used later."
            msg1 = msg1 + vbCrLf + vbCrLf + "As soon as " + msg2 + Document + " opens you should:"
            msg1 = msg1 + vbCrLf + vbCrLf + "1. Use the ""Save As"" option under the File menu to save the document under a different name. The new document will not be read-only so it can be edited."
            msg1 = msg1 + vbCrLf + vbCrLf + "2. Switch to Overwrite mode (by pressing the ""Ins"" key) to retain the formatting of the document."
        Else
            msg1 = "The document you want to edit should be saved under a different name, so that the original can be re-used later."
            msg1 = msg1 + vbCrLf + vbCrLf + "As soon as " + msg2 + Document + " opens you should:"
            msg1 = msg1 + vbCrLf + vbCrLf + "1. Use the ""Save As"" option under the File menu to save the document under a different name."
            msg1 = msg1 + vbCrLf + vbCrLf + "2. Switch to Overwrite mode (by pressing the ""Ins"" key) to retain the formatting of the document."
        End If

        Dim mydlg As New frmMsgBox(msg1)
        mydlg.Icon = mfrmICSSAR.Icon
        mydlg.Text = Title
        mydlg.ShowDialog()
        ' Success is read as soon as the dialog closes, so going ahead depends on the value the
        ' dialog leaves there; any other value stops here, before any attribute changes.
        If Success <> MenuReturnValues.Success Then Exit Sub
        If Success = MenuReturnValues.Cancel Then Exit Sub

        FileAttrOld = GetAttr(FullPathAndFilename)
        ' bFileAttrWasWriteProtected records whether ReadOnly was already set, so only attributes
        ' this method changed are restored later.
        If FileAttrOld And FileAttribute.ReadOnly Then
            bFileAttrWasWriteProtected = True
        Else
            bFileAttrWasWriteProtected = False
            Try
                ' Example: Archive (32) becomes 33 here, and FileAttrOld keeps 32 for the Exited
                ' handler.
                FileAttr = FileAttrOld Or FileAttribute.ReadOnly
                SetAttr(FullPathAndFilename, FileAttr)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
                Success = MenuReturnValues.Failure
                Exit Sub
            End Try
        End If

        Try
            myProcess = System.Diagnostics.Process.Start(FullPathAndFilename)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title)

            Success = MenuReturnValues.Failure
            Exit Sub
        End Try

        ' The old attributes are restored when the editor closes, so it cannot save over the
        ' template while it has it open. This happens only when this method added ReadOnly, and
        ' only for a started program: a file handed to one already running stays read-only.
        If bFileAttrWasWriteProtected = False AndAlso myProcess IsNot Nothing Then
            ' With SynchronizingObject set to the form, Exited runs on that form's thread, so the
            ' MsgBox and Show in the handler act on the UI thread.
            myProcess.SynchronizingObject = mfrmICSSAR
            ' Exited is raised only while EnableRaisingEvents is True.
            myProcess.EnableRaisingEvents = True
            AddHandler myProcess.Exited, Sub()
                                             Try
                                                 ' The lambda captures FullPathAndFilename and
                                                 ' FileAttrOld, so it writes back exactly the
                                                 ' attributes that were read before ReadOnly was
                                                 ' added.
                                                 SetAttr(FullPathAndFilename, FileAttrOld)
                                             Catch ex As Exception
                                                 MsgBox("Unable to set attributes", MsgBoxStyle.Critical, Title)
                                                 mfrmICSSAR.Show()
                                             End Try
                                         End Sub
        End If

        Success = MenuReturnValues.Success
    End Sub

    ''' <summary>
    ''' Checks only for the .doc key under HKEY_CLASSES_ROOT, so any program that registered that
    ''' extension makes this True. The key is closed at once to release its handle.
    ''' </summary>
    Public Shared Function WordInstalled() As Boolean

        Dim key As RegistryKey = Registry.ClassesRoot.OpenSubKey(".doc")
        If key Is Nothing Then
            Return False
        Else
            key.Close()
            Return True
        End If

    End Function

    ''' <summary>
    ''' Same registry test as WordInstalled, for .docx.
    ''' </summary>
    Public Shared Function Word2010Installed() As Boolean

        Dim key As RegistryKey = Registry.ClassesRoot.OpenSubKey(".docx")
        If key Is Nothing Then
            Return False
        Else
            key.Close()
            Return True
        End If

    End Function

    Public Shared Function AdobeInstalled() As Boolean
        Dim key As RegistryKey = Registry.ClassesRoot.OpenSubKey(".pdf")
        If key Is Nothing Then
            Return False
        Else
            key.Close()
            Return True
        End If
    End Function

    Public Shared Function NotepadInstalled() As Boolean
        Dim key As RegistryKey = Registry.ClassesRoot.OpenSubKey(".txt")
        If key Is Nothing Then
            Return False
        Else
            key.Close()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same registry test, for .xls; its result alone gates OpenXLSDocument.
    ''' </summary>
    Public Shared Function EXCELInstalled() As Boolean
        Dim key As RegistryKey = Registry.ClassesRoot.OpenSubKey(".xls")
        If key Is Nothing Then
            Return False
        Else
            key.Close()
            Return True
        End If
    End Function


End Class
