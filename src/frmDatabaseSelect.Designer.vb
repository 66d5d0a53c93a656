<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatabaseSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatabaseSelect))
        Me.gbSelection = New System.Windows.Forms.GroupBox()
        Me.pnlActivation = New System.Windows.Forms.Panel()
        Me.lValidationResult = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.txtActivationKey = New System.Windows.Forms.TextBox()
        Me.cboLocation = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.cboDatabaseList = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbSelection.SuspendLayout()
        Me.pnlActivation.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSelection
        '
        Me.gbSelection.Controls.Add(Me.pnlActivation)
        Me.gbSelection.Controls.Add(Me.cboLocation)
        Me.gbSelection.Controls.Add(Me.Label2)
        Me.gbSelection.Controls.Add(Me.btnStart)
        Me.gbSelection.Controls.Add(Me.cboDatabaseList)
        Me.gbSelection.Controls.Add(Me.Label1)
        Me.gbSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSelection.Location = New System.Drawing.Point(0, 0)
        Me.gbSelection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbSelection.Name = "gbSelection"
        Me.gbSelection.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbSelection.Size = New System.Drawing.Size(636, 117)
        Me.gbSelection.TabIndex = 23
        Me.gbSelection.TabStop = False
        '
        'pnlActivation
        '
        Me.pnlActivation.Controls.Add(Me.lValidationResult)
        Me.pnlActivation.Controls.Add(Me.Label3)
        Me.pnlActivation.Controls.Add(Me.btnActivate)
        Me.pnlActivation.Controls.Add(Me.txtActivationKey)
        Me.pnlActivation.Location = New System.Drawing.Point(0, 0)
        Me.pnlActivation.Name = "pnlActivation"
        Me.pnlActivation.Size = New System.Drawing.Size(636, 117)
        Me.pnlActivation.TabIndex = 22
        '
        'lValidationResult
        '
        Me.lValidationResult.AutoSize = True
        Me.lValidationResult.Location = New System.Drawing.Point(129, 73)
        Me.lValidationResult.Name = "lValidationResult"
        Me.lValidationResult.Size = New System.Drawing.Size(57, 20)
        Me.lValidationResult.TabIndex = 3
        Me.lValidationResult.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Activation Key:"
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(505, 29)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(84, 33)
        Me.btnActivate.TabIndex = 1
        Me.btnActivate.Text = "Activate"
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'txtActivationKey
        '
        Me.txtActivationKey.Location = New System.Drawing.Point(133, 31)
        Me.txtActivationKey.Name = "txtActivationKey"
        Me.txtActivationKey.Size = New System.Drawing.Size(362, 26)
        Me.txtActivationKey.TabIndex = 0
        '
        'cboLocation
        '
        Me.cboLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocation.FormattingEnabled = True
        Me.cboLocation.Location = New System.Drawing.Point(122, 65)
        Me.cboLocation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboLocation.Name = "cboLocation"
        Me.cboLocation.Size = New System.Drawing.Size(373, 28)
        Me.cboLocation.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 69)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Location"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(520, 18)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(112, 35)
        Me.btnStart.TabIndex = 2
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'cboDatabaseList
        '
        Me.cboDatabaseList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatabaseList.FormattingEnabled = True
        Me.cboDatabaseList.Location = New System.Drawing.Point(122, 23)
        Me.cboDatabaseList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDatabaseList.Name = "cboDatabaseList"
        Me.cboDatabaseList.Size = New System.Drawing.Size(373, 28)
        Me.cboDatabaseList.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 20)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Database"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDatabaseSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 117)
        Me.Controls.Add(Me.gbSelection)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = ObjectName
        Me.Text = "Select Database"
        Me.gbSelection.ResumeLayout(False)
        Me.gbSelection.PerformLayout()
        Me.pnlActivation.ResumeLayout(False)
        Me.pnlActivation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSelection As System.Windows.Forms.GroupBox
    Friend WithEvents cboDatabaseList As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents cboLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlActivation As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents txtActivationKey As System.Windows.Forms.TextBox
    Friend WithEvents lValidationResult As System.Windows.Forms.Label
End Class
