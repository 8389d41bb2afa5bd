' Four IComparer classes sort frmAccessDOCS.FormsString items by their Summary or FileType text,
' in ascending or descending order. Each Compare casts both arguments, lowercases the chosen field
' and compares with VB string operators. Those operators order text according to the Option
' Compare setting. The descending classes swap the two tests rather than negating a result.
Imports System.Collections
Imports System.Windows.Forms

Class CompareDOCSSummaryAscending : Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim itemx, itemy As frmAccessDOCS.FormsString
        Try
            ' Both arguments must be FormsString, or CType throws and the exception is rethrown to
            ' the caller.
            itemx = CType(o1, frmAccessDOCS.FormsString)
            itemy = CType(o2, frmAccessDOCS.FormsString)
        Catch e As Exception
            Throw e
        End Try

        ' Lowercasing makes the order ignore case: "Report" against "memo" tests "report" > "memo"
        ' and returns 1, while "PDF" against "pdf" returns 0. A Summary of Nothing throws here.
        If (itemx.Summary.ToLower > itemy.Summary.ToLower) Then
            Return 1
        ElseIf (itemx.Summary.ToLower < itemy.Summary.ToLower) Then
            Return -1
        Else
            Return 0
        End If

    End Function

End Class

Class CompareDOCSSummaryDescending : Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim itemx, itemy As frmAccessDOCS.FormsString
        Try
            itemx = CType(o1, frmAccessDOCS.FormsString)
            itemy = CType(o2, frmAccessDOCS.FormsString)
        Catch e As Exception
            Throw e
        End Try

        ' The tests are reversed, so "report" against "memo" returns -1 and larger summaries sort
        ' first.
        If (itemx.Summary.ToLower < itemy.Summary.ToLower) Then
            Return 1
        ElseIf (itemx.Summary.ToLower > itemy.Summary.ToLower) Then
            Return -1
        Else
            Return 0
        End If

    End Function

End Class

Class CompareDOCSFileTypeAscending : Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim itemx, itemy As frmAccessDOCS.FormsString
        Try
            itemx = CType(o1, frmAccessDOCS.FormsString)
            itemy = CType(o2, frmAccessDOCS.FormsString)
        Catch e As Exception
            Throw e
        End Try

        ' The same case folding is applied to FileType, so "DOC" against "txt" returns -1.
        If (itemx.FileType.ToLower > itemy.FileType.ToLower) Then
            Return 1
        ElseIf (itemx.FileType.ToLower < itemy.FileType.ToLower) Then
            Return -1
        Else
            Return 0
        End If

    End Function

End Class

Class CompareDOCSFileTypeDescending : Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim itemx, itemy As frmAccessDOCS.FormsString
        Try
            itemx = CType(o1, frmAccessDOCS.FormsString)
            itemy = CType(o2, frmAccessDOCS.FormsString)
        Catch e As Exception
            Throw e
        End Try

        ' Reversed, so "doc" against "txt" returns 1.
        If (itemx.FileType.ToLower < itemy.FileType.ToLower) Then
            Return 1
        ElseIf (itemx.FileType.ToLower > itemy.FileType.ToLower) Then
            Return -1
        Else
            Return 0
        End If

    End Function

End Class
