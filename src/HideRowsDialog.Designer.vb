<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HideRowsDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim myRichTextBox As System.Windows.Forms.RichTextBox = New System.Windows.Forms.RichTextBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.EndRow = New System.Windows.Forms.TextBox
        Me.StartRow = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EvalData = New System.Windows.Forms.DataGridView
        Me.myActive = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.myColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Eq = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Val = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AndNext = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.EvalData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'myRichTextBox
        '
        myRichTextBox.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        myRichTextBox.BackColor = System.Drawing.Color.LightSteelBlue
        myRichTextBox.Enabled = False
        myRichTextBox.ForeColor = System.Drawing.SystemColors.MenuHighlight
        myRichTextBox.Location = New System.Drawing.Point(177, 36)
        myRichTextBox.Name = "myRichTextBox"
        myRichTextBox.ReadOnly = True
        myRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        myRichTextBox.Size = New System.Drawing.Size(300, 36)
        myRichTextBox.TabIndex = 17
        myRichTextBox.Text = "Hide rows from Start to End, where the  following equations evaluate to True."
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(334, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'EndRow
        '
        Me.EndRow.Location = New System.Drawing.Point(54, 44)
        Me.EndRow.Name = "EndRow"
        Me.EndRow.Size = New System.Drawing.Size(65, 20)
        Me.EndRow.TabIndex = 13
        Me.EndRow.Text = "10"
        '
        'StartRow
        '
        Me.StartRow.Location = New System.Drawing.Point(54, 19)
        Me.StartRow.Name = "StartRow"
        Me.StartRow.Size = New System.Drawing.Size(65, 20)
        Me.StartRow.TabIndex = 12
        Me.StartRow.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "End:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Start:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.EndRow)
        Me.GroupBox1.Controls.Add(Me.StartRow)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(146, 83)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rows"
        '
        'EvalData
        '
        Me.EvalData.AllowUserToOrderColumns = True
        Me.EvalData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EvalData.BackgroundColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EvalData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.EvalData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EvalData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.myActive, Me.myColumn, Me.Eq, Me.Val, Me.AndNext})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EvalData.DefaultCellStyle = DataGridViewCellStyle2
        Me.EvalData.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.EvalData.GridColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.EvalData.Location = New System.Drawing.Point(14, 123)
        Me.EvalData.Name = "EvalData"
        Me.EvalData.Size = New System.Drawing.Size(464, 145)
        Me.EvalData.TabIndex = 18
        '
        'myActive
        '
        Me.myActive.HeaderText = "Active"
        Me.myActive.Name = "myActive"
        Me.myActive.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.myActive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.myActive.Width = 75
        '
        'myColumn
        '
        Me.myColumn.HeaderText = "Column"
        Me.myColumn.Name = "myColumn"
        '
        'Eq
        '
        Me.Eq.HeaderText = "Eq"
        Me.Eq.Items.AddRange(New Object() {"=", ">", "<", ">=", "<=", "<>", "EXACT", "CONTAINS", "NOT EXACT", "NOT CONTAINS"})
        Me.Eq.Name = "Eq"
        Me.Eq.Width = 75
        '
        'Val
        '
        Me.Val.HeaderText = "Value"
        Me.Val.Name = "Val"
        Me.Val.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Val.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Val.ToolTipText = "For a Column put C1 for column C"
        '
        'AndNext
        '
        Me.AndNext.HeaderText = "AND/OR"
        Me.AndNext.Items.AddRange(New Object() {"AND", "OR", "XOR"})
        Me.AndNext.Name = "AndNext"
        Me.AndNext.ToolTipText = "Rule for combining with the next equation"
        Me.AndNext.Width = 75
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(11, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Hide Row If:"
        '
        'HideRowsDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.NorvaBex.My.Resources.Resources.background_letter
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(492, 315)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.EvalData)
        Me.Controls.Add(myRichTextBox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HideRowsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HideRowsDialog"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.EvalData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents EndRow As System.Windows.Forms.TextBox
    Friend WithEvents StartRow As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EvalData As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
