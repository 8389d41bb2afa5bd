Partial Class frmAccessDOCS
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rtbForms As System.Windows.Forms.RichTextBox
    Friend WithEvents lvwForms As ExtListView.ExtListView
    Friend WithEvents btnHelpForm As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClues As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAgendas As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBriefDebrief As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChecklists As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLPQ As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPlans As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUrgency As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKits As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWorksheets As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSigns As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNavigation As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnHelpForm = New System.Windows.Forms.Button
        Me.rtbForms = New System.Windows.Forms.RichTextBox
        Me.lvwForms = New ExtListView.ExtListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuAll = New System.Windows.Forms.MenuItem
        Me.mnuAgendas = New System.Windows.Forms.MenuItem
        Me.mnuBriefDebrief = New System.Windows.Forms.MenuItem
        Me.mnuChecklists = New System.Windows.Forms.MenuItem
        Me.mnuClues = New System.Windows.Forms.MenuItem
        Me.mnuKits = New System.Windows.Forms.MenuItem
        Me.mnuLPQ = New System.Windows.Forms.MenuItem
        Me.mnuNavigation = New System.Windows.Forms.MenuItem
        Me.mnuPlans = New System.Windows.Forms.MenuItem
        Me.mnuSigns = New System.Windows.Forms.MenuItem
        Me.mnuUrgency = New System.Windows.Forms.MenuItem
        Me.mnuWorksheets = New System.Windows.Forms.MenuItem
        Me.btnEdit = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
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
        Me.btnHelpForm.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnHelpForm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHelpForm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpForm.Location = New System.Drawing.Point(563, 359)
        Me.btnHelpForm.Name = "btnHelpForm"
        Me.btnHelpForm.TabIndex = 4
        Me.btnHelpForm.Text = "&Help"
        '
        'rtbForms
        '
        Me.rtbForms.Anchor = (((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.rtbForms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbForms.Location = New System.Drawing.Point(342, 7)
        Me.rtbForms.Name = "rtbForms"
        Me.rtbForms.ReadOnly = True
        Me.rtbForms.Size = New System.Drawing.Size(439, 328)
        Me.rtbForms.TabIndex = 1
        Me.rtbForms.TabStop = False
        Me.rtbForms.Text = ""
        Me.ToolTip1.SetToolTip(Me.rtbForms, "CTRL I increases font size. CTRL D decreases.")
        '
        'lvwForms
        '
        Me.lvwForms.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Left)
        Me.lvwForms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvwForms.ContextMenu = Me.ContextMenu1
        Me.lvwForms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwForms.FullRowSelect = True
        Me.lvwForms.GridLines = True
        Me.lvwForms.Location = New System.Drawing.Point(6, 7)
        Me.lvwForms.MultiSelect = False
        Me.lvwForms.Name = "lvwForms"
        Me.lvwForms.Size = New System.Drawing.Size(322, 328)
        Me.lvwForms.TabIndex = 0
        Me.lvwForms.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "                Click Item to Select"
        Me.ColumnHeader1.Width = 220
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Format"
        Me.ColumnHeader2.Width = 75
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAll, Me.mnuAgendas, Me.mnuBriefDebrief, Me.mnuChecklists, Me.mnuClues, Me.mnuKits, Me.mnuLPQ, Me.mnuNavigation, Me.mnuPlans, Me.mnuSigns, Me.mnuUrgency, Me.mnuWorksheets})
        '
        'mnuAll
        '
        Me.mnuAll.Index = 0
        Me.mnuAll.Text = "All"
        '
        'mnuAgendas
        '
        Me.mnuAgendas.Index = 1
        Me.mnuAgendas.Text = "Agendas"
        '
        'mnuBriefDebrief
        '
        Me.mnuBriefDebrief.Index = 2
        Me.mnuBriefDebrief.Text = "Brief/Debrief"
        '
        'mnuChecklists
        '
        Me.mnuChecklists.Index = 3
        Me.mnuChecklists.Text = "Checklists"
        '
        'mnuClues
        '
        Me.mnuClues.Index = 4
        Me.mnuClues.Text = "Clues"
        '
        'mnuKits
        '
        Me.mnuKits.Index = 5
        Me.mnuKits.Text = "Kits"
        '
        'mnuLPQ
        '
        Me.mnuLPQ.Index = 6
        Me.mnuLPQ.Text = "Lost Person Questionnaires"
        '
        'mnuNavigation
        '
        Me.mnuNavigation.Index = 7
        Me.mnuNavigation.Text = "Navigation"
        '
        'mnuPlans
        '
        Me.mnuPlans.Index = 8
        Me.mnuPlans.Text = "Plans"
        '
        'mnuSigns
        '
        Me.mnuSigns.Index = 9
        Me.mnuSigns.Text = "Signs"
        '
        'mnuUrgency
        '
        Me.mnuUrgency.Index = 10
        Me.mnuUrgency.Text = "Urgency"
        '
        'mnuWorksheets
        '
        Me.mnuWorksheets.Index = 11
        Me.mnuWorksheets.Text = "Worksheets"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEdit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(155, 359)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Open"
        '
        'frmAccessDOCS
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
        Me.Name = "frmAccessDOCS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Documents"
        Me.ResumeLayout(False)

    End Sub

End Class
