<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.smngBtn = New System.Windows.Forms.Button()
        Me.comboServer1 = New System.Windows.Forms.ComboBox()
        Me.ServerListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Database1DataSet1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Database1DataSet1 = New WindowsApplication1.Database1DataSet1()
        Me.comboServer2 = New System.Windows.Forms.ComboBox()
        Me.ServerListBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.comboServer3 = New System.Windows.Forms.ComboBox()
        Me.ServerListBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.s1Btn = New System.Windows.Forms.Button()
        Me.s2Btn = New System.Windows.Forms.Button()
        Me.s3Btn = New System.Windows.Forms.Button()
        Me.ServerListTableAdapter = New WindowsApplication1.Database1DataSet1TableAdapters.ServerListTableAdapter()
        Me.s1Lbl = New System.Windows.Forms.Label()
        Me.s2Lbl = New System.Windows.Forms.Label()
        Me.s3Lbl = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.verLbl = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.ServerListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Database1DataSet1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Database1DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerListBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerListBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'smngBtn
        '
        Me.smngBtn.Location = New System.Drawing.Point(31, 176)
        Me.smngBtn.Name = "smngBtn"
        Me.smngBtn.Size = New System.Drawing.Size(127, 23)
        Me.smngBtn.TabIndex = 0
        Me.smngBtn.Text = "Server Management"
        Me.smngBtn.UseVisualStyleBackColor = True
        '
        'comboServer1
        '
        Me.comboServer1.DataSource = Me.ServerListBindingSource
        Me.comboServer1.DisplayMember = "ServerName"
        Me.comboServer1.FormattingEnabled = True
        Me.comboServer1.Location = New System.Drawing.Point(244, 35)
        Me.comboServer1.Name = "comboServer1"
        Me.comboServer1.Size = New System.Drawing.Size(191, 21)
        Me.comboServer1.TabIndex = 1
        Me.comboServer1.ValueMember = "ServerID"
        '
        'ServerListBindingSource
        '
        Me.ServerListBindingSource.DataSource = Me.Database1DataSet1BindingSource
        Me.ServerListBindingSource.DataMember = "ServerList"
        '
        'Database1DataSet1BindingSource
        '
        Me.Database1DataSet1BindingSource.DataSource = Me.Database1DataSet1
        Me.Database1DataSet1BindingSource.Position = 0
        '
        'Database1DataSet1
        '
        Me.Database1DataSet1.DataSetName = "Database1DataSet1"
        Me.Database1DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'comboServer2
        '
        Me.comboServer2.DataSource = Me.ServerListBindingSource1
        Me.comboServer2.DisplayMember = "ServerName"
        Me.comboServer2.FormattingEnabled = True
        Me.comboServer2.Location = New System.Drawing.Point(244, 129)
        Me.comboServer2.Name = "comboServer2"
        Me.comboServer2.Size = New System.Drawing.Size(191, 21)
        Me.comboServer2.TabIndex = 2
        Me.comboServer2.ValueMember = "ServerID"
        '
        'ServerListBindingSource1
        '
        Me.ServerListBindingSource1.DataSource = Me.Database1DataSet1BindingSource
        Me.ServerListBindingSource1.DataMember = "ServerList"
        '
        'comboServer3
        '
        Me.comboServer3.DataSource = Me.ServerListBindingSource2
        Me.comboServer3.DisplayMember = "ServerName"
        Me.comboServer3.FormattingEnabled = True
        Me.comboServer3.Location = New System.Drawing.Point(244, 224)
        Me.comboServer3.Name = "comboServer3"
        Me.comboServer3.Size = New System.Drawing.Size(191, 21)
        Me.comboServer3.TabIndex = 3
        Me.comboServer3.ValueMember = "ServerID"
        '
        'ServerListBindingSource2
        '
        Me.ServerListBindingSource2.DataSource = Me.Database1DataSet1BindingSource
        Me.ServerListBindingSource2.DataMember = "ServerList"
        '
        's1Btn
        '
        Me.s1Btn.Location = New System.Drawing.Point(274, 62)
        Me.s1Btn.Name = "s1Btn"
        Me.s1Btn.Size = New System.Drawing.Size(62, 23)
        Me.s1Btn.TabIndex = 4
        Me.s1Btn.Text = "Start"
        Me.s1Btn.UseVisualStyleBackColor = True
        '
        's2Btn
        '
        Me.s2Btn.Location = New System.Drawing.Point(274, 156)
        Me.s2Btn.Name = "s2Btn"
        Me.s2Btn.Size = New System.Drawing.Size(62, 23)
        Me.s2Btn.TabIndex = 5
        Me.s2Btn.Text = "Start"
        Me.s2Btn.UseVisualStyleBackColor = True
        '
        's3Btn
        '
        Me.s3Btn.Location = New System.Drawing.Point(274, 251)
        Me.s3Btn.Name = "s3Btn"
        Me.s3Btn.Size = New System.Drawing.Size(62, 23)
        Me.s3Btn.TabIndex = 6
        Me.s3Btn.Text = "Start"
        Me.s3Btn.UseVisualStyleBackColor = True
        '
        'ServerListTableAdapter
        '
        Me.ServerListTableAdapter.ClearBeforeFill = True
        '
        's1Lbl
        '
        Me.s1Lbl.AutoSize = True
        Me.s1Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s1Lbl.Location = New System.Drawing.Point(241, 19)
        Me.s1Lbl.Name = "s1Lbl"
        Me.s1Lbl.Size = New System.Drawing.Size(64, 13)
        Me.s1Lbl.TabIndex = 7
        Me.s1Lbl.Text = "No Server"
        Me.s1Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        's2Lbl
        '
        Me.s2Lbl.AutoSize = True
        Me.s2Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s2Lbl.Location = New System.Drawing.Point(241, 113)
        Me.s2Lbl.Name = "s2Lbl"
        Me.s2Lbl.Size = New System.Drawing.Size(64, 13)
        Me.s2Lbl.TabIndex = 8
        Me.s2Lbl.Text = "No Server"
        Me.s2Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        's3Lbl
        '
        Me.s3Lbl.AutoSize = True
        Me.s3Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s3Lbl.Location = New System.Drawing.Point(241, 208)
        Me.s3Lbl.Name = "s3Lbl"
        Me.s3Lbl.Size = New System.Drawing.Size(64, 13)
        Me.s3Lbl.TabIndex = 9
        Me.s3Lbl.Text = "No Server"
        Me.s3Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(31, 113)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 47)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Shutdown && Update"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(59, 254)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Report Bugs"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(198, 77)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(351, 62)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 23)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "Stop"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(351, 156)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(62, 23)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "Stop"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(351, 251)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(62, 23)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "Stop"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 260)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Please!"
        '
        'verLbl
        '
        Me.verLbl.AutoSize = True
        Me.verLbl.Location = New System.Drawing.Point(57, 83)
        Me.verLbl.Name = "verLbl"
        Me.verLbl.Size = New System.Drawing.Size(39, 13)
        Me.verLbl.TabIndex = 17
        Me.verLbl.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Version:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(447, 289)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.verLbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.s3Lbl)
        Me.Controls.Add(Me.s2Lbl)
        Me.Controls.Add(Me.s1Lbl)
        Me.Controls.Add(Me.s3Btn)
        Me.Controls.Add(Me.s2Btn)
        Me.Controls.Add(Me.s1Btn)
        Me.Controls.Add(Me.comboServer3)
        Me.Controls.Add(Me.comboServer2)
        Me.Controls.Add(Me.comboServer1)
        Me.Controls.Add(Me.smngBtn)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Havoc - Server Management Tool"
        CType(Me.ServerListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Database1DataSet1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Database1DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerListBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerListBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents smngBtn As System.Windows.Forms.Button
    Friend WithEvents comboServer1 As System.Windows.Forms.ComboBox
    Friend WithEvents Database1DataSet1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Database1DataSet1 As WindowsApplication1.Database1DataSet1
    Friend WithEvents comboServer2 As System.Windows.Forms.ComboBox
    Friend WithEvents comboServer3 As System.Windows.Forms.ComboBox
    Friend WithEvents s1Btn As System.Windows.Forms.Button
    Friend WithEvents s2Btn As System.Windows.Forms.Button
    Friend WithEvents s3Btn As System.Windows.Forms.Button
    Friend WithEvents ServerListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ServerListTableAdapter As WindowsApplication1.Database1DataSet1TableAdapters.ServerListTableAdapter
    Friend WithEvents ServerListBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ServerListBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents s1Lbl As System.Windows.Forms.Label
    Friend WithEvents s2Lbl As System.Windows.Forms.Label
    Friend WithEvents s3Lbl As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents verLbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
