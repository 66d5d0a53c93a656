<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgShowError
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
        Me.lErrorDescription = New System.Windows.Forms.TextBox()
        Me.lTryBlockTag = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lErrorNumber = New System.Windows.Forms.Label()
        Me.rtbErrorText = New System.Windows.Forms.RichTextBox()
        Me.btnEMail = New System.Windows.Forms.Button()
        Me.spcShowError = New System.Windows.Forms.SplitContainer()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lProcedureName = New System.Windows.Forms.Label()
        Me.lObjectName = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.spcShowError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcShowError.Panel1.SuspendLayout()
        Me.spcShowError.Panel2.SuspendLayout()
        Me.spcShowError.SuspendLayout()
        Me.SuspendLayout()
        '
        'lErrorDescription
        '
        Me.lErrorDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lErrorDescription.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lErrorDescription.HideSelection = False
        Me.lErrorDescription.Location = New System.Drawing.Point(87, 63)
        Me.lErrorDescription.Multiline = True
        Me.lErrorDescription.Name = "lErrorDescription"
        Me.lErrorDescription.ReadOnly = True
        Me.lErrorDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lErrorDescription.Size = New System.Drawing.Size(499, 113)
        Me.lErrorDescription.TabIndex = 108
        '
        'lTryBlockTag
        '
        Me.lTryBlockTag.BackColor = System.Drawing.SystemColors.Control
        Me.lTryBlockTag.Cursor = System.Windows.Forms.Cursors.Default
        Me.lTryBlockTag.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTryBlockTag.ForeColor = System.Drawing.Color.Blue
        Me.lTryBlockTag.Location = New System.Drawing.Point(264, 32)
        Me.lTryBlockTag.Name = "lTryBlockTag"
        Me.lTryBlockTag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lTryBlockTag.Size = New System.Drawing.Size(308, 19)
        Me.lTryBlockTag.TabIndex = 34
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(204, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(55, 18)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Tag:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(14, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(72, 20)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Error Msg:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(456, 367)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 28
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
        'lErrorNumber
        '
        Me.lErrorNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lErrorNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lErrorNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lErrorNumber.ForeColor = System.Drawing.Color.Blue
        Me.lErrorNumber.Location = New System.Drawing.Point(90, 36)
        Me.lErrorNumber.Name = "lErrorNumber"
        Me.lErrorNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lErrorNumber.Size = New System.Drawing.Size(104, 18)
        Me.lErrorNumber.TabIndex = 30
        '
        'rtbErrorText
        '
        Me.rtbErrorText.BackColor = System.Drawing.SystemColors.Window
        Me.rtbErrorText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbErrorText.HideSelection = False
        Me.rtbErrorText.Location = New System.Drawing.Point(0, 0)
        Me.rtbErrorText.Name = "rtbErrorText"
        Me.rtbErrorText.ReadOnly = True
        Me.rtbErrorText.Size = New System.Drawing.Size(596, 176)
        Me.rtbErrorText.TabIndex = 1
        Me.rtbErrorText.Text = ""
        '
        'btnEMail
        '
        Me.btnEMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEMail.BackColor = System.Drawing.SystemColors.Control
        Me.btnEMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEMail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEMail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEMail.Location = New System.Drawing.Point(6, 369)
        Me.btnEMail.Name = "btnEMail"
        Me.btnEMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEMail.Size = New System.Drawing.Size(67, 27)
        Me.btnEMail.TabIndex = 30
        Me.btnEMail.Text = "&E-Mail"
        Me.btnEMail.UseVisualStyleBackColor = False
        '
        'spcShowError
        '
        Me.spcShowError.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcShowError.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.spcShowError.Location = New System.Drawing.Point(6, 3)
        Me.spcShowError.Name = "spcShowError"
        Me.spcShowError.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcShowError.Panel1
        '
        Me.spcShowError.Panel1.Controls.Add(Me.lErrorDescription)
        Me.spcShowError.Panel1.Controls.Add(Me.lTryBlockTag)
        Me.spcShowError.Panel1.Controls.Add(Me.Label7)
        Me.spcShowError.Panel1.Controls.Add(Me.Label4)
        Me.spcShowError.Panel1.Controls.Add(Me.lErrorNumber)
        Me.spcShowError.Panel1.Controls.Add(Me.Label3)
        Me.spcShowError.Panel1.Controls.Add(Me.lProcedureName)
        Me.spcShowError.Panel1.Controls.Add(Me.lObjectName)
        Me.spcShowError.Panel1.Controls.Add(Me.Label2)
        Me.spcShowError.Panel1.Controls.Add(Me.Label1)
        '
        'spcShowError.Panel2
        '
        Me.spcShowError.Panel2.Controls.Add(Me.rtbErrorText)
        Me.spcShowError.Size = New System.Drawing.Size(596, 359)
        Me.spcShowError.SplitterDistance = 179
        Me.spcShowError.TabIndex = 29
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(76, 20)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Error Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lProcedureName
        '
        Me.lProcedureName.BackColor = System.Drawing.SystemColors.Control
        Me.lProcedureName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lProcedureName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lProcedureName.ForeColor = System.Drawing.Color.Blue
        Me.lProcedureName.Location = New System.Drawing.Point(276, 9)
        Me.lProcedureName.Name = "lProcedureName"
        Me.lProcedureName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lProcedureName.Size = New System.Drawing.Size(308, 19)
        Me.lProcedureName.TabIndex = 28
        '
        'lObjectName
        '
        Me.lObjectName.BackColor = System.Drawing.SystemColors.Control
        Me.lObjectName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lObjectName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lObjectName.ForeColor = System.Drawing.Color.Blue
        Me.lObjectName.Location = New System.Drawing.Point(87, 9)
        Me.lObjectName.Name = "lObjectName"
        Me.lObjectName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lObjectName.Size = New System.Drawing.Size(107, 16)
        Me.lObjectName.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(206, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(64, 18)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Procedure:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(72, 18)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Object:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(79, 369)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(67, 27)
        Me.cmdPrint.TabIndex = 31
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'dlgShowError
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(610, 398)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnEMail)
        Me.Controls.Add(Me.spcShowError)
        Me.Controls.Add(Me.cmdPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgShowError"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error Message"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.spcShowError.Panel1.ResumeLayout(False)
        Me.spcShowError.Panel1.PerformLayout()
        Me.spcShowError.Panel2.ResumeLayout(False)
        CType(Me.spcShowError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcShowError.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lErrorDescription As System.Windows.Forms.TextBox
    Public WithEvents lTryBlockTag As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Public WithEvents lErrorNumber As System.Windows.Forms.Label
    Friend WithEvents rtbErrorText As System.Windows.Forms.RichTextBox
    Public WithEvents btnEMail As System.Windows.Forms.Button
    Friend WithEvents spcShowError As System.Windows.Forms.SplitContainer
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lProcedureName As System.Windows.Forms.Label
    Public WithEvents lObjectName As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdPrint As System.Windows.Forms.Button

End Class
