Option Explicit On 
Option Strict On 

Imports System.Windows.Forms

Public Class frmSelectPrinter

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmSelectPrinter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As String
        Dim Printer As PrinterEntry
        Dim DefaultPrinter As String
        Dim counter As Integer

        ' Set the defaultprinter by using the defaultprinter property of Printdocument Class.
        Dim doc As New Printing.PrintDocument()
        DefaultPrinter = doc.PrinterSettings.PrinterName
        ' get list of Printers
        For Each s In Printing.PrinterSettings.InstalledPrinters
            Printer = New PrinterEntry(s)
            ComboBox1.Items.Add(Printer)
        Next s

        ' The combo box is Sorted, so item order differs from InstalledPrinters order. The default
        ' is searched for only after every item has been added and sorted.
        For counter = 0 To ComboBox1.Items.Count - 1
            Printer = CType(ComboBox1.Items(counter), PrinterEntry)
            If Printer.ToString = DefaultPrinter Then
                ComboBox1.SelectedIndex = counter
            End If
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Set before closing so the ShowDialog caller sees Cancel.
        DialogResult = Windows.Forms.DialogResult.Cancel
        NoSelectedPrinter = True
        Me.Close()
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        Dim Printer As PrinterEntry

        Printer = CType(ComboBox1.SelectedItem, PrinterEntry)
        ' No selection, like an empty printer name, counts as no printer chosen.
        If Printer Is Nothing Then SelectedPrinter = "" Else SelectedPrinter = Printer.ToString
        If SelectedPrinter.Length = 0 Then
            NoSelectedPrinter = True
        Else
            NoSelectedPrinter = False
        End If

        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True on the first installed printer. The loop body never runs when none are
    ''' installed, so the message shows only in that case.
    ''' </summary>
    Public Shared Function PrinterExists() As Boolean
        ' get list of Printers
        For Each s As String In Printing.PrinterSettings.InstalledPrinters
            Return True
        Next s
        MsgBox("No printer detected", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
        Return False
    End Function
End Class
