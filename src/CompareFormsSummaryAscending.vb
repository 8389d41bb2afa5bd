' Supplies six IComparer classes that order frmAccessICSForms.FormsString items by their Summary,
' FileType or FilledBy text, each in an ascending and a descending form. Every Compare casts both
' arguments to FormsString, lowercases the chosen field on both sides, and compares the results
' with the VB string operators, so letter case does not affect the order. The descending classes
' use the same tests but swap which one returns 1.
Imports System.Collections

Class CompareFormsSummaryAscending
    Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim xx, yy As frmAccessICSForms.FormsString
        Try
            ' An argument that is not a FormsString fails the cast with an InvalidCastException,
            ' which the Catch passes on to the caller, ending the sort.
            xx = CType(o1, frmAccessICSForms.FormsString)
            yy = CType(o2, frmAccessICSForms.FormsString)
        Catch Excpt As Exception
            Throw Excpt
        End Try
        ' Lowercasing both sides makes "apple" and "Banana" compare as "apple" and "banana", so
        ' this returns -1 and "apple" sorts first. A Nothing Summary would throw on ToLower.
        If (xx.Summary.ToLower > yy.Summary.ToLower) Then
            Return 1
        ElseIf (xx.Summary.ToLower < yy.Summary.ToLower) Then
            Return -1
        Else
            ' Text that is equal once lowercased returns 0, so items that differ only in case are
            ' ties, and the sort decides their relative order.
            Return 0
        End If
    End Function
End Class
Class CompareFormsSummaryDescending
    Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim xx, yy As frmAccessICSForms.FormsString
        Try
            xx = CType(o1, frmAccessICSForms.FormsString)
            yy = CType(o2, frmAccessICSForms.FormsString)
        Catch Excpt As Exception
            Throw Excpt
        End Try
        ' With the tests reversed, "apple" against "banana" returns 1, which places "banana"
        ' first.
        If (xx.Summary.ToLower < yy.Summary.ToLower) Then
            Return 1
        ElseIf (xx.Summary.ToLower > yy.Summary.ToLower) Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class
Class CompareFormsFileTypeAscending
        Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim xx, yy As frmAccessICSForms.FormsString
        Try
            xx = CType(o1, frmAccessICSForms.FormsString)
            yy = CType(o2, frmAccessICSForms.FormsString)
        Catch Excpt As Exception
            Throw Excpt
        End Try
        ' Applies the same case-insensitive rule as the Summary comparer, this time to FileType.
        If (xx.FileType.ToLower > yy.FileType.ToLower) Then
            Return 1
        ElseIf (xx.FileType.ToLower < yy.FileType.ToLower) Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class
Class CompareFormsFileTypeDescending
    Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim xx, yy As frmAccessICSForms.FormsString
        Try
            xx = CType(o1, frmAccessICSForms.FormsString)
            yy = CType(o2, frmAccessICSForms.FormsString)
        Catch Excpt As Exception
            Throw Excpt
        End Try
        ' Reversed tests give FileType in descending order.
        If (xx.FileType.ToLower < yy.FileType.ToLower) Then
            Return 1
        ElseIf (xx.FileType.ToLower > yy.FileType.ToLower) Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class

Class CompareFormsFilledByDescending
    Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim xx, yy As frmAccessICSForms.FormsString
        Try
            xx = CType(o1, frmAccessICSForms.FormsString)
            yy = CType(o2, frmAccessICSForms.FormsString)
        Catch Excpt As Exception
            Throw Excpt
        End Try
        ' Reversed tests: a smaller lowercased FilledBy returns 1, so larger values come first.
        If (xx.FilledBy.ToLower < yy.FilledBy.ToLower) Then
            Return 1
        ElseIf (xx.FilledBy.ToLower > yy.FilledBy.ToLower) Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class
Class CompareFormsFilledByAscending
    Implements IComparer

    Public Function Compare(ByVal o1 As Object, ByVal o2 As Object) As Integer Implements IComparer.Compare
        Dim xx, yy As frmAccessICSForms.FormsString
        Try
            xx = CType(o1, frmAccessICSForms.FormsString)
            yy = CType(o2, frmAccessICSForms.FormsString)
        Catch Excpt As Exception
            Throw Excpt
        End Try
        ' Sorts FilledBy in ascending order, ignoring case.
        If (xx.FilledBy.ToLower > yy.FilledBy.ToLower) Then
            Return 1
        ElseIf (xx.FilledBy.ToLower < yy.FilledBy.ToLower) Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class
