<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_update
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dialog_update))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.l_stared = New System.Windows.Forms.Label()
        Me.l_fileSize = New System.Windows.Forms.Label()
        Me.l_type = New System.Windows.Forms.Label()
        Me.l_installer = New System.Windows.Forms.Label()
        Me.l_version = New System.Windows.Forms.Label()
        Me.l_name = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.l_sha1 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.l_state = New System.Windows.Forms.Label()
        Me.title = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.l_stared)
        Me.Panel1.Controls.Add(Me.l_fileSize)
        Me.Panel1.Controls.Add(Me.l_type)
        Me.Panel1.Controls.Add(Me.l_installer)
        Me.Panel1.Controls.Add(Me.l_version)
        Me.Panel1.Controls.Add(Me.l_name)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.l_sha1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 248)
        Me.Panel1.TabIndex = 1
        '
        'l_stared
        '
        Me.l_stared.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_stared.Location = New System.Drawing.Point(15, 208)
        Me.l_stared.Name = "l_stared"
        Me.l_stared.Size = New System.Drawing.Size(200, 23)
        Me.l_stared.TabIndex = 22
        Me.l_stared.Text = "Label12"
        Me.l_stared.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_fileSize
        '
        Me.l_fileSize.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_fileSize.Location = New System.Drawing.Point(80, 160)
        Me.l_fileSize.Name = "l_fileSize"
        Me.l_fileSize.Size = New System.Drawing.Size(257, 17)
        Me.l_fileSize.TabIndex = 21
        Me.l_fileSize.Text = "Label11"
        '
        'l_type
        '
        Me.l_type.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_type.Location = New System.Drawing.Point(80, 137)
        Me.l_type.Name = "l_type"
        Me.l_type.Size = New System.Drawing.Size(257, 23)
        Me.l_type.TabIndex = 20
        Me.l_type.Text = "Label10"
        '
        'l_installer
        '
        Me.l_installer.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_installer.Location = New System.Drawing.Point(80, 114)
        Me.l_installer.Name = "l_installer"
        Me.l_installer.Size = New System.Drawing.Size(257, 23)
        Me.l_installer.TabIndex = 19
        Me.l_installer.Text = "Label9"
        '
        'l_version
        '
        Me.l_version.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_version.Location = New System.Drawing.Point(80, 91)
        Me.l_version.Name = "l_version"
        Me.l_version.Size = New System.Drawing.Size(257, 23)
        Me.l_version.TabIndex = 18
        Me.l_version.Text = "Label8"
        '
        'l_name
        '
        Me.l_name.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_name.Location = New System.Drawing.Point(80, 68)
        Me.l_name.Name = "l_name"
        Me.l_name.Size = New System.Drawing.Size(257, 23)
        Me.l_name.TabIndex = 17
        Me.l_name.Text = "Label7"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "sha1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "fileSize:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "type:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "installer:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "version:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "name:"
        '
        'l_sha1
        '
        Me.l_sha1.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_sha1.Location = New System.Drawing.Point(80, 178)
        Me.l_sha1.Name = "l_sha1"
        Me.l_sha1.ReadOnly = True
        Me.l_sha1.Size = New System.Drawing.Size(257, 18)
        Me.l_sha1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lime
        Me.Panel2.BackgroundImage = Global.communty_updater.My.Resources.Resources.dialog_header1
        Me.Panel2.Controls.Add(Me.l_state)
        Me.Panel2.Controls.Add(Me.title)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(348, 55)
        Me.Panel2.TabIndex = 5
        '
        'l_state
        '
        Me.l_state.BackColor = System.Drawing.Color.Transparent
        Me.l_state.Image = Global.communty_updater.My.Resources.Resources.taskAssigned_ca
        Me.l_state.Location = New System.Drawing.Point(271, 30)
        Me.l_state.Margin = New System.Windows.Forms.Padding(0)
        Me.l_state.Name = "l_state"
        Me.l_state.Size = New System.Drawing.Size(31, 33)
        Me.l_state.TabIndex = 23
        '
        'title
        '
        Me.title.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.title.BackColor = System.Drawing.Color.Transparent
        Me.title.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title.Location = New System.Drawing.Point(28, 22)
        Me.title.Name = "title"
        Me.title.Size = New System.Drawing.Size(241, 20)
        Me.title.TabIndex = 5
        Me.title.Text = "Details from the manifest"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(251, 206)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(86, 29)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.AutoSize = True
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&Close"
        '
        'Dialog_update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lime
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(350, 248)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_update"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialog_file"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents title As System.Windows.Forms.Label
    Friend WithEvents l_sha1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_name As System.Windows.Forms.Label
    Friend WithEvents l_fileSize As System.Windows.Forms.Label
    Friend WithEvents l_type As System.Windows.Forms.Label
    Friend WithEvents l_installer As System.Windows.Forms.Label
    Friend WithEvents l_version As System.Windows.Forms.Label
    Friend WithEvents l_stared As System.Windows.Forms.Label
    Friend WithEvents l_state As System.Windows.Forms.Label
End Class
