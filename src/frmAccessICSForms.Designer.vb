<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessICSForms
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rtbForms As System.Windows.Forms.RichTextBox
    Friend WithEvents btnHelpForm As System.Windows.Forms.Button
    Friend WithEvents lvwForms As ExtListView.ExtListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAssignment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBriefing As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDebriefing As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPlans As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWorksheets As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCheckInOut As System.Windows.Forms.MenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnHelpForm = New System.Windows.Forms.Button
        Me.rtbForms = New System.Windows.Forms.RichTextBox
        Me.lvwForms = New ExtListView.ExtListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuAll = New System.Windows.Forms.MenuItem
        Me.mnuAssignment = New System.Windows.Forms.MenuItem
        Me.mnuBriefing = New System.Windows.Forms.MenuItem
        Me.mnuCheckInOut = New System.Windows.Forms.MenuItem
        Me.mnuDebriefing = New System.Windows.Forms.MenuItem
        Me.mnuPlans = New System.Windows.Forms.MenuItem
        Me.mnuWorksheets = New System.Windows.Forms.MenuItem
        Me.btnEdit = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(359, 359)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'btnHelpForm
        '
        Me.btnHelpForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelpForm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHelpForm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpForm.Location = New System.Drawing.Point(563, 359)
        Me.btnHelpForm.Name = "btnHelpForm"
        Me.btnHelpForm.TabIndex = 4
        Me.btnHelpForm.Text = "&Help"
        '
        'rtbForms
        '
        Me.rtbForms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbForms.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.rtbForms.Location = New System.Drawing.Point(436, 7)
        Me.rtbForms.Name = "rtbForms"
        Me.rtbForms.ReadOnly = True
        Me.rtbForms.Size = New System.Drawing.Size(349, 328)
        Me.rtbForms.TabIndex = 1
        Me.rtbForms.TabStop = False
        Me.rtbForms.Text = ""
        Me.ToolTip1.SetToolTip(Me.rtbForms, "CTRL I increases font size. CTRL D decreases.")
        '
        'lvwForms
        '
        Me.lvwForms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvwForms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvwForms.ContextMenu = Me.ContextMenu1
        Me.lvwForms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwForms.FullRowSelect = True
        Me.lvwForms.GridLines = True
        Me.lvwForms.Location = New System.Drawing.Point(6, 7)
        Me.lvwForms.MultiSelect = False
        Me.lvwForms.Name = "lvwForms"
        Me.lvwForms.Size = New System.Drawing.Size(419, 328)
        Me.lvwForms.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.lvwForms, "Click Item to Select")
        Me.lvwForms.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Form"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Title"
        Me.ColumnHeader2.Width = 157
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Prepared By"
        Me.ColumnHeader3.Width = 153
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAll, Me.mnuAssignment, Me.mnuBriefing, Me.mnuCheckInOut, Me.mnuDebriefing, Me.mnuPlans, Me.mnuWorksheets})
        '
        'mnuAll
        '
        Me.mnuAll.Index = 0
        Me.mnuAll.Text = "All"
        '
        'mnuAssignment
        '
        Me.mnuAssignment.Index = 1
        Me.mnuAssignment.Text = "Assignment"
        '
        'mnuBriefing
        '
        Me.mnuBriefing.Index = 2
        Me.mnuBriefing.Text = "Briefing"
        '
        'mnuCheckInOut
        '
        Me.mnuCheckInOut.Index = 3
        Me.mnuCheckInOut.Text = "Check In/Out"
        '
        'mnuDebriefing
        '
        Me.mnuDebriefing.Index = 4
        Me.mnuDebriefing.Text = "Debriefing"
        '
        'mnuPlans
        '
        Me.mnuPlans.Index = 5
        Me.mnuPlans.Text = "Plans"
        '
        'mnuWorksheets
        '
        Me.mnuWorksheets.Index = 6
        Me.mnuWorksheets.Text = "Worksheets"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEdit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(151, 359)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Open"
        '
        'frmAccessICSForms
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(792, 399)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.lvwForms)
        Me.Controls.Add(Me.rtbForms)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnHelpForm)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAccessICSForms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " ICS Forms "
        Me.ResumeLayout(False)

    End Sub

End Class
