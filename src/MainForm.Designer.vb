<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.PictureBoxGraph = New System.Windows.Forms.PictureBox()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.LabelY = New System.Windows.Forms.Label()
        Me.LabelX = New System.Windows.Forms.Label()
        Me.LabelYaxis = New System.Windows.Forms.Label()
        Me.LabelXaxis = New System.Windows.Forms.Label()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.TimerClock = New System.Windows.Forms.Timer(Me.components)
        Me.LabelRadius = New System.Windows.Forms.Label()
        Me.LabelInitialY = New System.Windows.Forms.Label()
        Me.UpDownRadius = New System.Windows.Forms.NumericUpDown()
        Me.UpDownY0 = New System.Windows.Forms.NumericUpDown()
        Me.UpDowndt = New System.Windows.Forms.NumericUpDown()
        Me.Labeldt = New System.Windows.Forms.Label()
        Me.UpDownOmega = New System.Windows.Forms.NumericUpDown()
        Me.LabelOmega = New System.Windows.Forms.Label()
        Me.Labelg = New System.Windows.Forms.Label()
        Me.LabelEquivalentTime = New System.Windows.Forms.Label()
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownY0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDowndt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpDownOmega, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxGraph
        '
        Me.PictureBoxGraph.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureBoxGraph.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBoxGraph.Location = New System.Drawing.Point(42, 18)
        Me.PictureBoxGraph.Name = "PictureBoxGraph"
        Me.PictureBoxGraph.Size = New System.Drawing.Size(1201, 620)
        Me.PictureBoxGraph.TabIndex = 0
        Me.PictureBoxGraph.TabStop = False
        '
        'ButtonStart
        '
        Me.ButtonStart.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonStart.Location = New System.Drawing.Point(486, 666)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(154, 28)
        Me.ButtonStart.TabIndex = 1
        Me.ButtonStart.Text = "Start Simulation"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'ButtonStop
        '
        Me.ButtonStop.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonStop.Location = New System.Drawing.Point(655, 666)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(154, 28)
        Me.ButtonStop.TabIndex = 2
        Me.ButtonStop.Text = "Stop Simulation"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'LabelY
        '
        Me.LabelY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelY.Location = New System.Drawing.Point(1097, 89)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(121, 21)
        Me.LabelY.TabIndex = 14
        Me.LabelY.Text = "Y:"
        Me.LabelY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelX
        '
        Me.LabelX.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX.Location = New System.Drawing.Point(1097, 66)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(121, 21)
        Me.LabelX.TabIndex = 13
        Me.LabelX.Text = "X:"
        Me.LabelX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelYaxis
        '
        Me.LabelYaxis.AutoSize = True
        Me.LabelYaxis.BackColor = System.Drawing.Color.Transparent
        Me.LabelYaxis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelYaxis.Location = New System.Drawing.Point(6, 13)
        Me.LabelYaxis.Name = "LabelYaxis"
        Me.LabelYaxis.Size = New System.Drawing.Size(34, 15)
        Me.LabelYaxis.TabIndex = 20
        Me.LabelYaxis.Text = "Y / m"
        '
        'LabelXaxis
        '
        Me.LabelXaxis.AutoSize = True
        Me.LabelXaxis.BackColor = System.Drawing.Color.Transparent
        Me.LabelXaxis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXaxis.Location = New System.Drawing.Point(1222, 642)
        Me.LabelXaxis.Name = "LabelXaxis"
        Me.LabelXaxis.Size = New System.Drawing.Size(35, 15)
        Me.LabelXaxis.TabIndex = 25
        Me.LabelXaxis.Text = "X / m"
        '
        'LabelTime
        '
        Me.LabelTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.Location = New System.Drawing.Point(1097, 43)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(121, 21)
        Me.LabelTime.TabIndex = 12
        Me.LabelTime.Text = "Time:"
        Me.LabelTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimerClock
        '
        Me.TimerClock.Interval = 1
        '
        'LabelRadius
        '
        Me.LabelRadius.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRadius.Location = New System.Drawing.Point(968, 66)
        Me.LabelRadius.Name = "LabelRadius"
        Me.LabelRadius.Size = New System.Drawing.Size(61, 21)
        Me.LabelRadius.TabIndex = 6
        Me.LabelRadius.Text = "r (m):"
        Me.LabelRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelInitialY
        '
        Me.LabelInitialY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInitialY.Location = New System.Drawing.Point(968, 43)
        Me.LabelInitialY.Name = "LabelInitialY"
        Me.LabelInitialY.Size = New System.Drawing.Size(61, 21)
        Me.LabelInitialY.TabIndex = 4
        Me.LabelInitialY.Text = "h (m):"
        Me.LabelInitialY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UpDownRadius
        '
        Me.UpDownRadius.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UpDownRadius.DecimalPlaces = 1
        Me.UpDownRadius.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDownRadius.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.UpDownRadius.Location = New System.Drawing.Point(1032, 66)
        Me.UpDownRadius.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.UpDownRadius.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.UpDownRadius.Name = "UpDownRadius"
        Me.UpDownRadius.Size = New System.Drawing.Size(59, 21)
        Me.UpDownRadius.TabIndex = 7
        Me.UpDownRadius.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'UpDownY0
        '
        Me.UpDownY0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UpDownY0.DecimalPlaces = 2
        Me.UpDownY0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDownY0.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UpDownY0.Location = New System.Drawing.Point(1032, 43)
        Me.UpDownY0.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.UpDownY0.Name = "UpDownY0"
        Me.UpDownY0.Size = New System.Drawing.Size(59, 21)
        Me.UpDownY0.TabIndex = 5
        '
        'UpDowndt
        '
        Me.UpDowndt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UpDowndt.DecimalPlaces = 6
        Me.UpDowndt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDowndt.Increment = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.UpDowndt.Location = New System.Drawing.Point(195, 671)
        Me.UpDowndt.Maximum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.UpDowndt.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.UpDowndt.Name = "UpDowndt"
        Me.UpDowndt.Size = New System.Drawing.Size(89, 21)
        Me.UpDowndt.TabIndex = 27
        Me.UpDowndt.Value = New Decimal(New Integer() {1, 0, 0, 327680})
        '
        'Labeldt
        '
        Me.Labeldt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeldt.Location = New System.Drawing.Point(149, 670)
        Me.Labeldt.Name = "Labeldt"
        Me.Labeldt.Size = New System.Drawing.Size(40, 21)
        Me.Labeldt.TabIndex = 26
        Me.Labeldt.Text = "dt (s):"
        Me.Labeldt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UpDownOmega
        '
        Me.UpDownOmega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UpDownOmega.DecimalPlaces = 3
        Me.UpDownOmega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDownOmega.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.UpDownOmega.Location = New System.Drawing.Point(1032, 90)
        Me.UpDownOmega.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.UpDownOmega.Name = "UpDownOmega"
        Me.UpDownOmega.Size = New System.Drawing.Size(59, 21)
        Me.UpDownOmega.TabIndex = 21
        '
        'LabelOmega
        '
        Me.LabelOmega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOmega.Location = New System.Drawing.Point(968, 90)
        Me.LabelOmega.Name = "LabelOmega"
        Me.LabelOmega.Size = New System.Drawing.Size(61, 21)
        Me.LabelOmega.TabIndex = 20
        Me.LabelOmega.Text = "ω (rad/s):"
        Me.LabelOmega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelg
        '
        Me.Labelg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelg.Location = New System.Drawing.Point(968, 114)
        Me.Labelg.Name = "Labelg"
        Me.Labelg.Size = New System.Drawing.Size(250, 21)
        Me.Labelg.TabIndex = 28
        Me.Labelg.Text = "g = rω^2"
        Me.Labelg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEquivalentTime
        '
        Me.LabelEquivalentTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEquivalentTime.Location = New System.Drawing.Point(968, 145)
        Me.LabelEquivalentTime.Name = "LabelEquivalentTime"
        Me.LabelEquivalentTime.Size = New System.Drawing.Size(250, 48)
        Me.LabelEquivalentTime.TabIndex = 29
        Me.LabelEquivalentTime.Text = "Equivalent time taken in a constant gravitational field of strength g:"
        Me.LabelEquivalentTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1268, 710)
        Me.Controls.Add(Me.LabelEquivalentTime)
        Me.Controls.Add(Me.Labelg)
        Me.Controls.Add(Me.UpDownOmega)
        Me.Controls.Add(Me.LabelOmega)
        Me.Controls.Add(Me.UpDowndt)
        Me.Controls.Add(Me.Labeldt)
        Me.Controls.Add(Me.UpDownY0)
        Me.Controls.Add(Me.UpDownRadius)
        Me.Controls.Add(Me.LabelInitialY)
        Me.Controls.Add(Me.LabelRadius)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.LabelXaxis)
        Me.Controls.Add(Me.LabelYaxis)
        Me.Controls.Add(Me.LabelX)
        Me.Controls.Add(Me.LabelY)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.ButtonStart)
        Me.Controls.Add(Me.PictureBoxGraph)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownY0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDowndt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpDownOmega, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxGraph As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents LabelY As System.Windows.Forms.Label
    Friend WithEvents LabelX As System.Windows.Forms.Label
    Friend WithEvents LabelYaxis As System.Windows.Forms.Label
    Friend WithEvents LabelXaxis As System.Windows.Forms.Label
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents TimerClock As System.Windows.Forms.Timer
    Friend WithEvents LabelRadius As System.Windows.Forms.Label
    Friend WithEvents LabelInitialY As System.Windows.Forms.Label
    Friend WithEvents UpDownRadius As System.Windows.Forms.NumericUpDown
    Friend WithEvents UpDownY0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents UpDowndt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Labeldt As System.Windows.Forms.Label
    Friend WithEvents UpDownOmega As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelOmega As System.Windows.Forms.Label
    Friend WithEvents Labelg As System.Windows.Forms.Label
    Friend WithEvents LabelEquivalentTime As System.Windows.Forms.Label

End Class
