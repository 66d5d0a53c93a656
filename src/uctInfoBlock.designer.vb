<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctInfoBlock
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblHoursCaption = New System.Windows.Forms.Label()
        Me.lblHours = New System.Windows.Forms.Label()
        Me.lblUnitsCaption = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.lblTPUTCaption = New System.Windows.Forms.Label()
        Me.lblTPUT = New System.Windows.Forms.Label()
        Me.lblWDOCaption = New System.Windows.Forms.Label()
        Me.lblWDO = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblHoursCaption, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblHours, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUnitsCaption, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUnits, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTPUTCaption, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTPUT, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWDOCaption, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWDO, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 40)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(226, 200)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblHeader
        '
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(12, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(226, 40)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHoursCaption
        '
        Me.lblHoursCaption.AutoSize = True
        Me.lblHoursCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHoursCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoursCaption.ForeColor = System.Drawing.Color.White
        Me.lblHoursCaption.Name = "lblHoursCaption"
        Me.lblHoursCaption.TabIndex = 0
        Me.lblHoursCaption.Text = "Hours"
        Me.lblHoursCaption.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblHours
        '
        Me.lblHours.AutoSize = True
        Me.lblHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHours.Font = New System.Drawing.Font("Segoe UI", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHours.ForeColor = System.Drawing.Color.White
        Me.lblHours.Name = "lblHours"
        Me.lblHours.TabIndex = 1
        Me.lblHours.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblUnitsCaption
        '
        Me.lblUnitsCaption.AutoSize = True
        Me.lblUnitsCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnitsCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitsCaption.ForeColor = System.Drawing.Color.White
        Me.lblUnitsCaption.Name = "lblUnitsCaption"
        Me.lblUnitsCaption.TabIndex = 2
        Me.lblUnitsCaption.Text = "Units"
        Me.lblUnitsCaption.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnits.Font = New System.Drawing.Font("Segoe UI", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits.ForeColor = System.Drawing.Color.White
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.TabIndex = 3
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblTPUTCaption
        '
        Me.lblTPUTCaption.AutoSize = True
        Me.lblTPUTCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTPUTCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTPUTCaption.ForeColor = System.Drawing.Color.White
        Me.lblTPUTCaption.Name = "lblTPUTCaption"
        Me.lblTPUTCaption.TabIndex = 4
        Me.lblTPUTCaption.Text = "TPUT"
        Me.lblTPUTCaption.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTPUT
        '
        Me.lblTPUT.AutoSize = True
        Me.lblTPUT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTPUT.Font = New System.Drawing.Font("Segoe UI", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTPUT.ForeColor = System.Drawing.Color.White
        Me.lblTPUT.Name = "lblTPUT"
        Me.lblTPUT.TabIndex = 5
        Me.lblTPUT.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblWDOCaption
        '
        Me.lblWDOCaption.AutoSize = True
        Me.lblWDOCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWDOCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWDOCaption.ForeColor = System.Drawing.Color.White
        Me.lblWDOCaption.Name = "lblWDOCaption"
        Me.lblWDOCaption.TabIndex = 6
        Me.lblWDOCaption.Text = "WDO"
        Me.lblWDOCaption.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblWDO
        '
        Me.lblWDO.AutoSize = True
        Me.lblWDO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWDO.Font = New System.Drawing.Font("Segoe UI", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWDO.ForeColor = System.Drawing.Color.White
        Me.lblWDO.Name = "lblWDO"
        Me.lblWDO.TabIndex = 7
        Me.lblWDO.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'uctInfoBlock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblHeader)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "uctInfoBlock"
        Me.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
        Me.Size = New System.Drawing.Size(250, 240)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblHoursCaption As System.Windows.Forms.Label
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents lblUnitsCaption As System.Windows.Forms.Label
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents lblTPUTCaption As System.Windows.Forms.Label
    Friend WithEvents lblTPUT As System.Windows.Forms.Label
    Friend WithEvents lblWDOCaption As System.Windows.Forms.Label
    Friend WithEvents lblWDO As System.Windows.Forms.Label

End Class
