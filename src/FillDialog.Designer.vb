<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FillDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.RowRadio = New System.Windows.Forms.RadioButton
        Me.ColRadio = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.StartCell = New System.Windows.Forms.TextBox
        Me.EndCell = New System.Windows.Forms.TextBox
        Me.directionCol = New System.Windows.Forms.ComboBox
        Me.directionRow = New System.Windows.Forms.ComboBox
        Me.UseVal = New System.Windows.Forms.RadioButton
        Me.Val = New System.Windows.Forms.TextBox
        Me.UsePrev = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.UsePrevC = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(211, 238)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'RowRadio
        '
        Me.RowRadio.AutoSize = True
        Me.RowRadio.BackColor = System.Drawing.Color.Transparent
        Me.RowRadio.Checked = True
        Me.RowRadio.Location = New System.Drawing.Point(9, 31)
        Me.RowRadio.Name = "RowRadio"
        Me.RowRadio.Size = New System.Drawing.Size(92, 17)
        Me.RowRadio.TabIndex = 1
        Me.RowRadio.TabStop = True
        Me.RowRadio.Text = "Fill in by Rows"
        Me.RowRadio.UseVisualStyleBackColor = False
        '
        'ColRadio
        '
        Me.ColRadio.AutoSize = True
        Me.ColRadio.BackColor = System.Drawing.Color.Transparent
        Me.ColRadio.Location = New System.Drawing.Point(9, 8)
        Me.ColRadio.Name = "ColRadio"
        Me.ColRadio.Size = New System.Drawing.Size(100, 17)
        Me.ColRadio.TabIndex = 2
        Me.ColRadio.Text = "Fill in by Column"
        Me.ColRadio.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Start:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(15, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "End:"
        '
        'StartCell
        '
        Me.StartCell.Location = New System.Drawing.Point(50, 21)
        Me.StartCell.Name = "StartCell"
        Me.StartCell.Size = New System.Drawing.Size(65, 20)
        Me.StartCell.TabIndex = 8
        '
        'EndCell
        '
        Me.EndCell.Location = New System.Drawing.Point(50, 46)
        Me.EndCell.Name = "EndCell"
        Me.EndCell.Size = New System.Drawing.Size(65, 20)
        Me.EndCell.TabIndex = 9
        '
        'directionCol
        '
        Me.directionCol.DisplayMember = "Left to Right"
        Me.directionCol.FormattingEnabled = True
        Me.directionCol.Items.AddRange(New Object() {"Left to Right", "Right to Left"})
        Me.directionCol.Location = New System.Drawing.Point(115, 7)
        Me.directionCol.Name = "directionCol"
        Me.directionCol.Size = New System.Drawing.Size(100, 21)
        Me.directionCol.TabIndex = 11
        Me.directionCol.Text = "Left to Right"
        Me.directionCol.ValueMember = "Left to Right"
        '
        'directionRow
        '
        Me.directionRow.DisplayMember = "Top to Bottom"
        Me.directionRow.FormattingEnabled = True
        Me.directionRow.Items.AddRange(New Object() {"Top to Bottom", "Bottom to Top"})
        Me.directionRow.Location = New System.Drawing.Point(115, 30)
        Me.directionRow.Name = "directionRow"
        Me.directionRow.Size = New System.Drawing.Size(100, 21)
        Me.directionRow.TabIndex = 12
        Me.directionRow.Text = "Top to Bottom"
        Me.directionRow.ValueMember = "Top to Bottom"
        '
        'UseVal
        '
        Me.UseVal.AutoSize = True
        Me.UseVal.BackColor = System.Drawing.Color.Transparent
        Me.UseVal.Location = New System.Drawing.Point(9, 60)
        Me.UseVal.Name = "UseVal"
        Me.UseVal.Size = New System.Drawing.Size(74, 17)
        Me.UseVal.TabIndex = 15
        Me.UseVal.Text = "Use Value"
        Me.UseVal.UseVisualStyleBackColor = False
        '
        'Val
        '
        Me.Val.Location = New System.Drawing.Point(115, 57)
        Me.Val.Name = "Val"
        Me.Val.Size = New System.Drawing.Size(64, 20)
        Me.Val.TabIndex = 16
        Me.Val.Text = "0"
        '
        'UsePrev
        '
        Me.UsePrev.AutoSize = True
        Me.UsePrev.BackColor = System.Drawing.Color.Transparent
        Me.UsePrev.Checked = True
        Me.UsePrev.Location = New System.Drawing.Point(9, 14)
        Me.UsePrev.Name = "UsePrev"
        Me.UsePrev.Size = New System.Drawing.Size(186, 17)
        Me.UsePrev.TabIndex = 13
        Me.UsePrev.TabStop = True
        Me.UsePrev.Text = "Use Previous Value (No Formulas)"
        Me.UsePrev.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.UsePrevC)
        Me.GroupBox1.Controls.Add(Me.Val)
        Me.GroupBox1.Controls.Add(Me.UseVal)
        Me.GroupBox1.Controls.Add(Me.UsePrev)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 92)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'UsePrevC
        '
        Me.UsePrevC.AutoSize = True
        Me.UsePrevC.BackColor = System.Drawing.Color.Transparent
        Me.UsePrevC.Location = New System.Drawing.Point(9, 37)
        Me.UsePrevC.Name = "UsePrevC"
        Me.UsePrevC.Size = New System.Drawing.Size(186, 17)
        Me.UsePrevC.TabIndex = 17
        Me.UsePrevC.Text = "Use Previous Cell (Copy Formulas)"
        Me.UsePrevC.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.directionRow)
        Me.GroupBox2.Controls.Add(Me.directionCol)
        Me.GroupBox2.Controls.Add(Me.ColRadio)
        Me.GroupBox2.Controls.Add(Me.RowRadio)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 170)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(228, 59)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.ixnemex
        Me.PictureBox1.Location = New System.Drawing.Point(188, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(169, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'FillDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.BackgroundImage = My.Resources.Resources.background_letter
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(364, 273)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EndCell)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StartCell)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FillDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fill in the Blanks"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents RowRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ColRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StartCell As System.Windows.Forms.TextBox
    Friend WithEvents EndCell As System.Windows.Forms.TextBox
    Friend WithEvents directionCol As System.Windows.Forms.ComboBox
    Friend WithEvents directionRow As System.Windows.Forms.ComboBox
    Friend WithEvents UseVal As System.Windows.Forms.RadioButton
    Friend WithEvents Val As System.Windows.Forms.TextBox
    Friend WithEvents UsePrev As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents UsePrevC As System.Windows.Forms.RadioButton

End Class
