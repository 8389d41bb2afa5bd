<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFAQs
#Region "Windows Form Designer generated code "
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
	Friend WithEvents rtbFAQ As System.Windows.Forms.RichTextBox
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
	Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
	Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.rtbFAQ = New System.Windows.Forms.RichTextBox
		Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
		Me.mnuPrint = New System.Windows.Forms.MenuItem
		Me.mnuSave = New System.Windows.Forms.MenuItem
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.SuspendLayout()
		'
		'rtbFAQ
		'
		Me.rtbFAQ.ContextMenu = Me.ContextMenu1
		Me.rtbFAQ.Dock = System.Windows.Forms.DockStyle.Fill
		Me.rtbFAQ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rtbFAQ.Location = New System.Drawing.Point(0, 0)
		Me.rtbFAQ.Name = "rtbFAQ"
		Me.rtbFAQ.ShowSelectionMargin = True
		Me.rtbFAQ.Size = New System.Drawing.Size(792, 462)
		Me.rtbFAQ.TabIndex = 0
		Me.rtbFAQ.Text = ""
		Me.ToolTip1.SetToolTip(Me.rtbFAQ, "CTRL I increases font size. CTRL D decreases.")
		'
		'ContextMenu1
		'
		Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrint, Me.mnuSave})
		'
		'mnuPrint
		'
		Me.mnuPrint.Index = 0
		Me.mnuPrint.Text = "Print"
		'
		'mnuSave
		'
		Me.mnuSave.Index = 1
		Me.mnuSave.Text = "Save"
		'
		'frmFAQs
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.ClientSize = New System.Drawing.Size(792, 462)
		Me.Controls.Add(Me.rtbFAQ)
		Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Name = "frmFAQs"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "FAQs"
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
