Partial Class frmMyDocs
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rtbForms As System.Windows.Forms.RichTextBox
    Friend WithEvents lvwForms As ExtListView.ExtListView
    Friend WithEvents btnHelpForm As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnHelpForm = New System.Windows.Forms.Button
        Me.rtbForms = New System.Windows.Forms.RichTextBox
        Me.lvwForms = New ExtListView.ExtListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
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
        Me.rtbForms.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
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
        Me.lvwForms.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left)
        Me.lvwForms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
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
        'frmMyDocs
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
        Me.Name = "frmMyDocs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " My Documents"
        Me.ResumeLayout(False)

    End Sub

End Class
