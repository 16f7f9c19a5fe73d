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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.l_depot_SetVersion = New System.Windows.Forms.Label()
        Me.l_local_SetVersion = New System.Windows.Forms.Label()
        Me.l_depot_QueryAddons = New System.Windows.Forms.Label()
        Me.l_local_QueryAddons = New System.Windows.Forms.Label()
        Me.l_depot_MoveFolder = New System.Windows.Forms.Label()
        Me.l_local_MoveFolder = New System.Windows.Forms.Label()
        Me.l_depot_MakePBO = New System.Windows.Forms.Label()
        Me.l_local_makepbo = New System.Windows.Forms.Label()
        Me.l_depot_IsRap = New System.Windows.Forms.Label()
        Me.l_local_isRap = New System.Windows.Forms.Label()
        Me.l_depot_ExtractPBO = New System.Windows.Forms.Label()
        Me.l_local_extractPbo = New System.Windows.Forms.Label()
        Me.l_depot_deWss = New System.Windows.Forms.Label()
        Me.l_local_deWss = New System.Windows.Forms.Label()
        Me.l_depot_deWrp = New System.Windows.Forms.Label()
        Me.l_local_deWrp = New System.Windows.Forms.Label()
        Me.l_depot_deTex = New System.Windows.Forms.Label()
        Me.l_local_deTex = New System.Windows.Forms.Label()
        Me.l_depot_deRtm = New System.Windows.Forms.Label()
        Me.l_local_deRtm = New System.Windows.Forms.Label()
        Me.l_depot_deRap = New System.Windows.Forms.Label()
        Me.l_local_deRap = New System.Windows.Forms.Label()
        Me.l_depot_dePew = New System.Windows.Forms.Label()
        Me.l_local_dePew = New System.Windows.Forms.Label()
        Me.l_depot_dePac = New System.Windows.Forms.Label()
        Me.l_local_depac = New System.Windows.Forms.Label()
        Me.l_depot_deP3d = New System.Windows.Forms.Label()
        Me.l_local_deP3d = New System.Windows.Forms.Label()
        Me.l_depot_deKey = New System.Windows.Forms.Label()
        Me.l_local_deKey = New System.Windows.Forms.Label()
        Me.l_depot_convertWrp = New System.Windows.Forms.Label()
        Me.l_local_ConvertWrp = New System.Windows.Forms.Label()
        Me.cb_a3toP = New System.Windows.Forms.CheckBox()
        Me.cb_depbo = New System.Windows.Forms.CheckBox()
        Me.cb_indenter = New System.Windows.Forms.CheckBox()
        Me.cb_rapify = New System.Windows.Forms.CheckBox()
        Me.cb_pboproject = New System.Windows.Forms.CheckBox()
        Me.cb_eliteness = New System.Windows.Forms.CheckBox()
        Me.cb_deogg = New System.Windows.Forms.CheckBox()
        Me.l_depot_poseidon = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.l_local_deogg = New System.Windows.Forms.Label()
        Me.l_local_eliteness = New System.Windows.Forms.Label()
        Me.l_local_pboproject = New System.Windows.Forms.Label()
        Me.l_local_rapify = New System.Windows.Forms.Label()
        Me.l_local_indenter = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.l_local_depbo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.l_local_poseidon = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.l_depot_deogg = New System.Windows.Forms.Label()
        Me.l_depot_eliteness = New System.Windows.Forms.Label()
        Me.l_depot_pboproject = New System.Windows.Forms.Label()
        Me.l_depot_rapify = New System.Windows.Forms.Label()
        Me.l_depot_indenter = New System.Windows.Forms.Label()
        Me.l_depot_depbo = New System.Windows.Forms.Label()
        Me.cb_poseidon = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.l_local_a3toP = New System.Windows.Forms.Label()
        Me.l_depot_a3toP = New System.Windows.Forms.Label()
        Me.cb_convertWrp = New System.Windows.Forms.CheckBox()
        Me.cb_dekey = New System.Windows.Forms.CheckBox()
        Me.cb_dep3d = New System.Windows.Forms.CheckBox()
        Me.cb_depac = New System.Windows.Forms.CheckBox()
        Me.cb_depew = New System.Windows.Forms.CheckBox()
        Me.cb_derap = New System.Windows.Forms.CheckBox()
        Me.cb_dertm = New System.Windows.Forms.CheckBox()
        Me.cb_detex = New System.Windows.Forms.CheckBox()
        Me.cb_deWrp = New System.Windows.Forms.CheckBox()
        Me.cb_dewss = New System.Windows.Forms.CheckBox()
        Me.cb_extractPBo = New System.Windows.Forms.CheckBox()
        Me.cb_isRap = New System.Windows.Forms.CheckBox()
        Me.cb_MakePbo = New System.Windows.Forms.CheckBox()
        Me.cb_MoveFolder = New System.Windows.Forms.CheckBox()
        Me.cb_queryAddons = New System.Windows.Forms.CheckBox()
        Me.cb_setVersion = New System.Windows.Forms.CheckBox()
        Me.strURI = New System.Windows.Forms.ToolTip(Me.components)
        Me.ok = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_SetVersion, 2, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_SetVersion, 1, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_QueryAddons, 2, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_QueryAddons, 1, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_MoveFolder, 2, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_MoveFolder, 1, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_MakePBO, 2, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_makepbo, 1, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_IsRap, 2, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_isRap, 1, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_ExtractPBO, 2, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_extractPbo, 1, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deWss, 2, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deWss, 1, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deWrp, 2, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deWrp, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deTex, 2, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deTex, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deRtm, 2, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deRtm, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deRap, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deRap, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_dePew, 2, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_dePew, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_dePac, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_depac, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deP3d, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deP3d, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deKey, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deKey, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_convertWrp, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_ConvertWrp, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_a3toP, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_depbo, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_indenter, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_rapify, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_pboproject, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_eliteness, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_deogg, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_poseidon, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_deogg, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_eliteness, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_pboproject, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_rapify, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_indenter, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_depbo, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_poseidon, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_deogg, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_eliteness, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_pboproject, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_rapify, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_indenter, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_depbo, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_poseidon, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 0, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 0, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label30, 0, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 0, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 24)
        Me.TableLayoutPanel1.Controls.Add(Me.l_local_a3toP, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.l_depot_a3toP, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_convertWrp, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_dekey, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_dep3d, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_depac, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_depew, 3, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_derap, 3, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_dertm, 3, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_detex, 3, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_deWrp, 3, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_dewss, 3, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_extractPBo, 3, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_isRap, 3, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_MakePbo, 3, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_MoveFolder, 3, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_queryAddons, 3, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.cb_setVersion, 3, 24)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 91)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 28
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(425, 625)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'l_depot_SetVersion
        '
        Me.l_depot_SetVersion.AutoSize = True
        Me.l_depot_SetVersion.Location = New System.Drawing.Point(223, 600)
        Me.l_depot_SetVersion.Name = "l_depot_SetVersion"
        Me.l_depot_SetVersion.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_SetVersion.TabIndex = 100
        Me.l_depot_SetVersion.Text = "Label67"
        '
        'l_local_SetVersion
        '
        Me.l_local_SetVersion.AutoSize = True
        Me.l_local_SetVersion.Location = New System.Drawing.Point(123, 600)
        Me.l_local_SetVersion.Name = "l_local_SetVersion"
        Me.l_local_SetVersion.Size = New System.Drawing.Size(45, 13)
        Me.l_local_SetVersion.TabIndex = 99
        Me.l_local_SetVersion.Text = "Label66"
        '
        'l_depot_QueryAddons
        '
        Me.l_depot_QueryAddons.AutoSize = True
        Me.l_depot_QueryAddons.Location = New System.Drawing.Point(223, 575)
        Me.l_depot_QueryAddons.Name = "l_depot_QueryAddons"
        Me.l_depot_QueryAddons.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_QueryAddons.TabIndex = 98
        Me.l_depot_QueryAddons.Text = "Label65"
        '
        'l_local_QueryAddons
        '
        Me.l_local_QueryAddons.AutoSize = True
        Me.l_local_QueryAddons.Location = New System.Drawing.Point(123, 575)
        Me.l_local_QueryAddons.Name = "l_local_QueryAddons"
        Me.l_local_QueryAddons.Size = New System.Drawing.Size(45, 13)
        Me.l_local_QueryAddons.TabIndex = 97
        Me.l_local_QueryAddons.Text = "Label64"
        '
        'l_depot_MoveFolder
        '
        Me.l_depot_MoveFolder.AutoSize = True
        Me.l_depot_MoveFolder.Location = New System.Drawing.Point(223, 550)
        Me.l_depot_MoveFolder.Name = "l_depot_MoveFolder"
        Me.l_depot_MoveFolder.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_MoveFolder.TabIndex = 96
        Me.l_depot_MoveFolder.Text = "Label63"
        '
        'l_local_MoveFolder
        '
        Me.l_local_MoveFolder.AutoSize = True
        Me.l_local_MoveFolder.Location = New System.Drawing.Point(123, 550)
        Me.l_local_MoveFolder.Name = "l_local_MoveFolder"
        Me.l_local_MoveFolder.Size = New System.Drawing.Size(45, 13)
        Me.l_local_MoveFolder.TabIndex = 95
        Me.l_local_MoveFolder.Text = "Label62"
        '
        'l_depot_MakePBO
        '
        Me.l_depot_MakePBO.AutoSize = True
        Me.l_depot_MakePBO.Location = New System.Drawing.Point(223, 525)
        Me.l_depot_MakePBO.Name = "l_depot_MakePBO"
        Me.l_depot_MakePBO.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_MakePBO.TabIndex = 94
        Me.l_depot_MakePBO.Text = "Label61"
        '
        'l_local_makepbo
        '
        Me.l_local_makepbo.AutoSize = True
        Me.l_local_makepbo.Location = New System.Drawing.Point(123, 525)
        Me.l_local_makepbo.Name = "l_local_makepbo"
        Me.l_local_makepbo.Size = New System.Drawing.Size(45, 13)
        Me.l_local_makepbo.TabIndex = 93
        Me.l_local_makepbo.Text = "Label60"
        '
        'l_depot_IsRap
        '
        Me.l_depot_IsRap.AutoSize = True
        Me.l_depot_IsRap.Location = New System.Drawing.Point(223, 500)
        Me.l_depot_IsRap.Name = "l_depot_IsRap"
        Me.l_depot_IsRap.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_IsRap.TabIndex = 92
        Me.l_depot_IsRap.Text = "Label59"
        '
        'l_local_isRap
        '
        Me.l_local_isRap.AutoSize = True
        Me.l_local_isRap.Location = New System.Drawing.Point(123, 500)
        Me.l_local_isRap.Name = "l_local_isRap"
        Me.l_local_isRap.Size = New System.Drawing.Size(45, 13)
        Me.l_local_isRap.TabIndex = 91
        Me.l_local_isRap.Text = "Label58"
        '
        'l_depot_ExtractPBO
        '
        Me.l_depot_ExtractPBO.AutoSize = True
        Me.l_depot_ExtractPBO.Location = New System.Drawing.Point(223, 475)
        Me.l_depot_ExtractPBO.Name = "l_depot_ExtractPBO"
        Me.l_depot_ExtractPBO.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_ExtractPBO.TabIndex = 90
        Me.l_depot_ExtractPBO.Text = "Label57"
        '
        'l_local_extractPbo
        '
        Me.l_local_extractPbo.AutoSize = True
        Me.l_local_extractPbo.Location = New System.Drawing.Point(123, 475)
        Me.l_local_extractPbo.Name = "l_local_extractPbo"
        Me.l_local_extractPbo.Size = New System.Drawing.Size(45, 13)
        Me.l_local_extractPbo.TabIndex = 89
        Me.l_local_extractPbo.Text = "Label56"
        '
        'l_depot_deWss
        '
        Me.l_depot_deWss.AutoSize = True
        Me.l_depot_deWss.Location = New System.Drawing.Point(223, 450)
        Me.l_depot_deWss.Name = "l_depot_deWss"
        Me.l_depot_deWss.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_deWss.TabIndex = 88
        Me.l_depot_deWss.Text = "Label55"
        '
        'l_local_deWss
        '
        Me.l_local_deWss.AutoSize = True
        Me.l_local_deWss.Location = New System.Drawing.Point(123, 450)
        Me.l_local_deWss.Name = "l_local_deWss"
        Me.l_local_deWss.Size = New System.Drawing.Size(45, 13)
        Me.l_local_deWss.TabIndex = 87
        Me.l_local_deWss.Text = "Label54"
        '
        'l_depot_deWrp
        '
        Me.l_depot_deWrp.AutoSize = True
        Me.l_depot_deWrp.Location = New System.Drawing.Point(223, 425)
        Me.l_depot_deWrp.Name = "l_depot_deWrp"
        Me.l_depot_deWrp.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_deWrp.TabIndex = 86
        Me.l_depot_deWrp.Text = "Label53"
        '
        'l_local_deWrp
        '
        Me.l_local_deWrp.AutoSize = True
        Me.l_local_deWrp.Location = New System.Drawing.Point(123, 425)
        Me.l_local_deWrp.Name = "l_local_deWrp"
        Me.l_local_deWrp.Size = New System.Drawing.Size(41, 13)
        Me.l_local_deWrp.TabIndex = 85
        Me.l_local_deWrp.Text = "label52"
        '
        'l_depot_deTex
        '
        Me.l_depot_deTex.AutoSize = True
        Me.l_depot_deTex.Location = New System.Drawing.Point(223, 400)
        Me.l_depot_deTex.Name = "l_depot_deTex"
        Me.l_depot_deTex.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_deTex.TabIndex = 84
        Me.l_depot_deTex.Text = "Label51"
        '
        'l_local_deTex
        '
        Me.l_local_deTex.AutoSize = True
        Me.l_local_deTex.Location = New System.Drawing.Point(123, 400)
        Me.l_local_deTex.Name = "l_local_deTex"
        Me.l_local_deTex.Size = New System.Drawing.Size(45, 13)
        Me.l_local_deTex.TabIndex = 83
        Me.l_local_deTex.Text = "Label50"
        '
        'l_depot_deRtm
        '
        Me.l_depot_deRtm.AutoSize = True
        Me.l_depot_deRtm.Location = New System.Drawing.Point(223, 375)
        Me.l_depot_deRtm.Name = "l_depot_deRtm"
        Me.l_depot_deRtm.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_deRtm.TabIndex = 82
        Me.l_depot_deRtm.Text = "Label49"
        '
        'l_local_deRtm
        '
        Me.l_local_deRtm.AutoSize = True
        Me.l_local_deRtm.Location = New System.Drawing.Point(123, 375)
        Me.l_local_deRtm.Name = "l_local_deRtm"
        Me.l_local_deRtm.Size = New System.Drawing.Size(45, 13)
        Me.l_local_deRtm.TabIndex = 81
        Me.l_local_deRtm.Text = "Label48"
        '
        'l_depot_deRap
        '
        Me.l_depot_deRap.AutoSize = True
        Me.l_depot_deRap.Location = New System.Drawing.Point(223, 350)
        Me.l_depot_deRap.Name = "l_depot_deRap"
        Me.l_depot_deRap.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_deRap.TabIndex = 80
        Me.l_depot_deRap.Text = "Label47"
        '
        'l_local_deRap
        '
        Me.l_local_deRap.AutoSize = True
        Me.l_local_deRap.Location = New System.Drawing.Point(123, 350)
        Me.l_local_deRap.Name = "l_local_deRap"
        Me.l_local_deRap.Size = New System.Drawing.Size(45, 13)
        Me.l_local_deRap.TabIndex = 79
        Me.l_local_deRap.Text = "Label46"
        '
        'l_depot_dePew
        '
        Me.l_depot_dePew.AutoSize = True
        Me.l_depot_dePew.Location = New System.Drawing.Point(223, 325)
        Me.l_depot_dePew.Name = "l_depot_dePew"
        Me.l_depot_dePew.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_dePew.TabIndex = 78
        Me.l_depot_dePew.Text = "Label45"
        '
        'l_local_dePew
        '
        Me.l_local_dePew.AutoSize = True
        Me.l_local_dePew.Location = New System.Drawing.Point(123, 325)
        Me.l_local_dePew.Name = "l_local_dePew"
        Me.l_local_dePew.Size = New System.Drawing.Size(45, 13)
        Me.l_local_dePew.TabIndex = 77
        Me.l_local_dePew.Text = "Label44"
        '
        'l_depot_dePac
        '
        Me.l_depot_dePac.AutoSize = True
        Me.l_depot_dePac.Location = New System.Drawing.Point(223, 300)
        Me.l_depot_dePac.Name = "l_depot_dePac"
        Me.l_depot_dePac.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_dePac.TabIndex = 76
        Me.l_depot_dePac.Text = "Label43"
        '
        'l_local_depac
        '
        Me.l_local_depac.AutoSize = True
        Me.l_local_depac.Location = New System.Drawing.Point(123, 300)
        Me.l_local_depac.Name = "l_local_depac"
        Me.l_local_depac.Size = New System.Drawing.Size(45, 13)
        Me.l_local_depac.TabIndex = 75
        Me.l_local_depac.Text = "Label42"
        '
        'l_depot_deP3d
        '
        Me.l_depot_deP3d.AutoSize = True
        Me.l_depot_deP3d.Location = New System.Drawing.Point(223, 275)
        Me.l_depot_deP3d.Name = "l_depot_deP3d"
        Me.l_depot_deP3d.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_deP3d.TabIndex = 74
        Me.l_depot_deP3d.Text = "Label41"
        '
        'l_local_deP3d
        '
        Me.l_local_deP3d.AutoSize = True
        Me.l_local_deP3d.Location = New System.Drawing.Point(123, 275)
        Me.l_local_deP3d.Name = "l_local_deP3d"
        Me.l_local_deP3d.Size = New System.Drawing.Size(45, 13)
        Me.l_local_deP3d.TabIndex = 73
        Me.l_local_deP3d.Text = "Label40"
        '
        'l_depot_deKey
        '
        Me.l_depot_deKey.AutoSize = True
        Me.l_depot_deKey.Location = New System.Drawing.Point(223, 250)
        Me.l_depot_deKey.Name = "l_depot_deKey"
        Me.l_depot_deKey.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_deKey.TabIndex = 72
        Me.l_depot_deKey.Text = "Label39"
        '
        'l_local_deKey
        '
        Me.l_local_deKey.AutoSize = True
        Me.l_local_deKey.Location = New System.Drawing.Point(123, 250)
        Me.l_local_deKey.Name = "l_local_deKey"
        Me.l_local_deKey.Size = New System.Drawing.Size(45, 13)
        Me.l_local_deKey.TabIndex = 71
        Me.l_local_deKey.Text = "Label38"
        '
        'l_depot_convertWrp
        '
        Me.l_depot_convertWrp.AutoSize = True
        Me.l_depot_convertWrp.Location = New System.Drawing.Point(223, 225)
        Me.l_depot_convertWrp.Name = "l_depot_convertWrp"
        Me.l_depot_convertWrp.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_convertWrp.TabIndex = 70
        Me.l_depot_convertWrp.Text = "Label37"
        '
        'l_local_ConvertWrp
        '
        Me.l_local_ConvertWrp.AutoSize = True
        Me.l_local_ConvertWrp.Location = New System.Drawing.Point(123, 225)
        Me.l_local_ConvertWrp.Name = "l_local_ConvertWrp"
        Me.l_local_ConvertWrp.Size = New System.Drawing.Size(45, 13)
        Me.l_local_ConvertWrp.TabIndex = 69
        Me.l_local_ConvertWrp.Text = "Label36"
        '
        'cb_a3toP
        '
        Me.cb_a3toP.AutoSize = True
        Me.cb_a3toP.Location = New System.Drawing.Point(323, 203)
        Me.cb_a3toP.Name = "cb_a3toP"
        Me.cb_a3toP.Size = New System.Drawing.Size(15, 14)
        Me.cb_a3toP.TabIndex = 52
        Me.cb_a3toP.UseVisualStyleBackColor = True
        '
        'cb_depbo
        '
        Me.cb_depbo.AutoSize = True
        Me.cb_depbo.Location = New System.Drawing.Point(323, 178)
        Me.cb_depbo.Name = "cb_depbo"
        Me.cb_depbo.Size = New System.Drawing.Size(15, 14)
        Me.cb_depbo.TabIndex = 32
        Me.cb_depbo.UseVisualStyleBackColor = True
        '
        'cb_indenter
        '
        Me.cb_indenter.AutoSize = True
        Me.cb_indenter.Location = New System.Drawing.Point(323, 153)
        Me.cb_indenter.Name = "cb_indenter"
        Me.cb_indenter.Size = New System.Drawing.Size(15, 14)
        Me.cb_indenter.TabIndex = 31
        Me.cb_indenter.UseVisualStyleBackColor = True
        '
        'cb_rapify
        '
        Me.cb_rapify.AutoSize = True
        Me.cb_rapify.Location = New System.Drawing.Point(323, 128)
        Me.cb_rapify.Name = "cb_rapify"
        Me.cb_rapify.Size = New System.Drawing.Size(15, 14)
        Me.cb_rapify.TabIndex = 30
        Me.cb_rapify.UseVisualStyleBackColor = True
        '
        'cb_pboproject
        '
        Me.cb_pboproject.AutoSize = True
        Me.cb_pboproject.Location = New System.Drawing.Point(323, 103)
        Me.cb_pboproject.Name = "cb_pboproject"
        Me.cb_pboproject.Size = New System.Drawing.Size(15, 14)
        Me.cb_pboproject.TabIndex = 29
        Me.cb_pboproject.UseVisualStyleBackColor = True
        '
        'cb_eliteness
        '
        Me.cb_eliteness.AutoSize = True
        Me.cb_eliteness.Location = New System.Drawing.Point(323, 78)
        Me.cb_eliteness.Name = "cb_eliteness"
        Me.cb_eliteness.Size = New System.Drawing.Size(15, 14)
        Me.cb_eliteness.TabIndex = 28
        Me.cb_eliteness.UseVisualStyleBackColor = True
        '
        'cb_deogg
        '
        Me.cb_deogg.AutoSize = True
        Me.cb_deogg.Location = New System.Drawing.Point(323, 53)
        Me.cb_deogg.Name = "cb_deogg"
        Me.cb_deogg.Size = New System.Drawing.Size(15, 14)
        Me.cb_deogg.TabIndex = 27
        Me.cb_deogg.UseVisualStyleBackColor = True
        '
        'l_depot_poseidon
        '
        Me.l_depot_poseidon.AutoSize = True
        Me.l_depot_poseidon.Location = New System.Drawing.Point(223, 25)
        Me.l_depot_poseidon.Name = "l_depot_poseidon"
        Me.l_depot_poseidon.Size = New System.Drawing.Size(50, 13)
        Me.l_depot_poseidon.TabIndex = 19
        Me.l_depot_poseidon.Text = "<distant>"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 25)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "DeOgg"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Eliteness"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 25)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "pboProject"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 25)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Rapify"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(3, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 25)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Indenter"
        '
        'l_local_deogg
        '
        Me.l_local_deogg.AutoSize = True
        Me.l_local_deogg.Location = New System.Drawing.Point(123, 50)
        Me.l_local_deogg.Name = "l_local_deogg"
        Me.l_local_deogg.Size = New System.Drawing.Size(45, 13)
        Me.l_local_deogg.TabIndex = 9
        Me.l_local_deogg.Text = "Label10"
        '
        'l_local_eliteness
        '
        Me.l_local_eliteness.AutoSize = True
        Me.l_local_eliteness.Location = New System.Drawing.Point(123, 75)
        Me.l_local_eliteness.Name = "l_local_eliteness"
        Me.l_local_eliteness.Size = New System.Drawing.Size(45, 13)
        Me.l_local_eliteness.TabIndex = 10
        Me.l_local_eliteness.Text = "Label11"
        '
        'l_local_pboproject
        '
        Me.l_local_pboproject.AutoSize = True
        Me.l_local_pboproject.Location = New System.Drawing.Point(123, 100)
        Me.l_local_pboproject.Name = "l_local_pboproject"
        Me.l_local_pboproject.Size = New System.Drawing.Size(45, 13)
        Me.l_local_pboproject.TabIndex = 11
        Me.l_local_pboproject.Text = "Label12"
        '
        'l_local_rapify
        '
        Me.l_local_rapify.AutoSize = True
        Me.l_local_rapify.Location = New System.Drawing.Point(123, 125)
        Me.l_local_rapify.Name = "l_local_rapify"
        Me.l_local_rapify.Size = New System.Drawing.Size(45, 13)
        Me.l_local_rapify.TabIndex = 12
        Me.l_local_rapify.Text = "Label13"
        '
        'l_local_indenter
        '
        Me.l_local_indenter.AutoSize = True
        Me.l_local_indenter.Location = New System.Drawing.Point(123, 150)
        Me.l_local_indenter.Name = "l_local_indenter"
        Me.l_local_indenter.Size = New System.Drawing.Size(45, 13)
        Me.l_local_indenter.TabIndex = 13
        Me.l_local_indenter.Text = "Label14"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "DePbo"
        '
        'l_local_depbo
        '
        Me.l_local_depbo.AutoSize = True
        Me.l_local_depbo.Location = New System.Drawing.Point(123, 175)
        Me.l_local_depbo.Name = "l_local_depbo"
        Me.l_local_depbo.Size = New System.Drawing.Size(39, 13)
        Me.l_local_depbo.TabIndex = 8
        Me.l_local_depbo.Text = "Label9"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 25)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Poseidon Tools"
        '
        'l_local_poseidon
        '
        Me.l_local_poseidon.AutoSize = True
        Me.l_local_poseidon.Location = New System.Drawing.Point(123, 25)
        Me.l_local_poseidon.Name = "l_local_poseidon"
        Me.l_local_poseidon.Size = New System.Drawing.Size(39, 13)
        Me.l_local_poseidon.TabIndex = 7
        Me.l_local_poseidon.Text = "Label8"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Tool"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(123, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Local version"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(223, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Server version"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(323, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Action"
        '
        'l_depot_deogg
        '
        Me.l_depot_deogg.AutoSize = True
        Me.l_depot_deogg.Location = New System.Drawing.Point(223, 50)
        Me.l_depot_deogg.Name = "l_depot_deogg"
        Me.l_depot_deogg.Size = New System.Drawing.Size(50, 13)
        Me.l_depot_deogg.TabIndex = 20
        Me.l_depot_deogg.Text = "<distant>"
        '
        'l_depot_eliteness
        '
        Me.l_depot_eliteness.AutoSize = True
        Me.l_depot_eliteness.Location = New System.Drawing.Point(223, 75)
        Me.l_depot_eliteness.Name = "l_depot_eliteness"
        Me.l_depot_eliteness.Size = New System.Drawing.Size(50, 13)
        Me.l_depot_eliteness.TabIndex = 21
        Me.l_depot_eliteness.Text = "<distant>"
        '
        'l_depot_pboproject
        '
        Me.l_depot_pboproject.AutoSize = True
        Me.l_depot_pboproject.Location = New System.Drawing.Point(223, 100)
        Me.l_depot_pboproject.Name = "l_depot_pboproject"
        Me.l_depot_pboproject.Size = New System.Drawing.Size(50, 13)
        Me.l_depot_pboproject.TabIndex = 22
        Me.l_depot_pboproject.Text = "<distant>"
        '
        'l_depot_rapify
        '
        Me.l_depot_rapify.AutoSize = True
        Me.l_depot_rapify.Location = New System.Drawing.Point(223, 125)
        Me.l_depot_rapify.Name = "l_depot_rapify"
        Me.l_depot_rapify.Size = New System.Drawing.Size(50, 13)
        Me.l_depot_rapify.TabIndex = 23
        Me.l_depot_rapify.Text = "<distant>"
        '
        'l_depot_indenter
        '
        Me.l_depot_indenter.AutoSize = True
        Me.l_depot_indenter.Location = New System.Drawing.Point(223, 150)
        Me.l_depot_indenter.Name = "l_depot_indenter"
        Me.l_depot_indenter.Size = New System.Drawing.Size(50, 13)
        Me.l_depot_indenter.TabIndex = 24
        Me.l_depot_indenter.Text = "<distant>"
        '
        'l_depot_depbo
        '
        Me.l_depot_depbo.AutoSize = True
        Me.l_depot_depbo.Location = New System.Drawing.Point(223, 175)
        Me.l_depot_depbo.Name = "l_depot_depbo"
        Me.l_depot_depbo.Size = New System.Drawing.Size(50, 13)
        Me.l_depot_depbo.TabIndex = 25
        Me.l_depot_depbo.Text = "<distant>"
        '
        'cb_poseidon
        '
        Me.cb_poseidon.AutoSize = True
        Me.cb_poseidon.Location = New System.Drawing.Point(323, 28)
        Me.cb_poseidon.Name = "cb_poseidon"
        Me.cb_poseidon.Size = New System.Drawing.Size(15, 14)
        Me.cb_poseidon.TabIndex = 26
        Me.cb_poseidon.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 200)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Arma3 to P"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 250)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "DeKey"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 225)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 13)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "ConvertWrp"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 275)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "DeP3d"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 300)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "DePac"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 325)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "DePew"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 350)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 13)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "DeRap"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 375)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 13)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "DeRtm"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 400)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "DeTex"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 425)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "DeWrp"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 450)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 13)
        Me.Label27.TabIndex = 43
        Me.Label27.Text = "DeWss"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 475)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(59, 13)
        Me.Label28.TabIndex = 44
        Me.Label28.Text = "ExtractPbo"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 500)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 45
        Me.Label29.Text = "IsRap"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 525)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 13)
        Me.Label30.TabIndex = 46
        Me.Label30.Text = "MakePbo"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 550)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 13)
        Me.Label31.TabIndex = 47
        Me.Label31.Text = "MoveFolder"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 575)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 13)
        Me.Label32.TabIndex = 48
        Me.Label32.Text = "QueryAddons"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 600)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(58, 13)
        Me.Label33.TabIndex = 49
        Me.Label33.Text = "SetVersion"
        '
        'l_local_a3toP
        '
        Me.l_local_a3toP.AutoSize = True
        Me.l_local_a3toP.Location = New System.Drawing.Point(123, 200)
        Me.l_local_a3toP.Name = "l_local_a3toP"
        Me.l_local_a3toP.Size = New System.Drawing.Size(45, 13)
        Me.l_local_a3toP.TabIndex = 50
        Me.l_local_a3toP.Text = "Label34"
        '
        'l_depot_a3toP
        '
        Me.l_depot_a3toP.AutoSize = True
        Me.l_depot_a3toP.Location = New System.Drawing.Point(223, 200)
        Me.l_depot_a3toP.Name = "l_depot_a3toP"
        Me.l_depot_a3toP.Size = New System.Drawing.Size(45, 13)
        Me.l_depot_a3toP.TabIndex = 51
        Me.l_depot_a3toP.Text = "Label35"
        '
        'cb_convertWrp
        '
        Me.cb_convertWrp.AutoSize = True
        Me.cb_convertWrp.Location = New System.Drawing.Point(323, 228)
        Me.cb_convertWrp.Name = "cb_convertWrp"
        Me.cb_convertWrp.Size = New System.Drawing.Size(15, 14)
        Me.cb_convertWrp.TabIndex = 53
        Me.cb_convertWrp.UseVisualStyleBackColor = True
        '
        'cb_dekey
        '
        Me.cb_dekey.AutoSize = True
        Me.cb_dekey.Location = New System.Drawing.Point(323, 253)
        Me.cb_dekey.Name = "cb_dekey"
        Me.cb_dekey.Size = New System.Drawing.Size(15, 14)
        Me.cb_dekey.TabIndex = 54
        Me.cb_dekey.UseVisualStyleBackColor = True
        '
        'cb_dep3d
        '
        Me.cb_dep3d.AutoSize = True
        Me.cb_dep3d.Location = New System.Drawing.Point(323, 278)
        Me.cb_dep3d.Name = "cb_dep3d"
        Me.cb_dep3d.Size = New System.Drawing.Size(15, 14)
        Me.cb_dep3d.TabIndex = 55
        Me.cb_dep3d.UseVisualStyleBackColor = True
        '
        'cb_depac
        '
        Me.cb_depac.AutoSize = True
        Me.cb_depac.Location = New System.Drawing.Point(323, 303)
        Me.cb_depac.Name = "cb_depac"
        Me.cb_depac.Size = New System.Drawing.Size(15, 14)
        Me.cb_depac.TabIndex = 56
        Me.cb_depac.UseVisualStyleBackColor = True
        '
        'cb_depew
        '
        Me.cb_depew.AutoSize = True
        Me.cb_depew.Location = New System.Drawing.Point(323, 328)
        Me.cb_depew.Name = "cb_depew"
        Me.cb_depew.Size = New System.Drawing.Size(15, 14)
        Me.cb_depew.TabIndex = 57
        Me.cb_depew.UseVisualStyleBackColor = True
        '
        'cb_derap
        '
        Me.cb_derap.AutoSize = True
        Me.cb_derap.Location = New System.Drawing.Point(323, 353)
        Me.cb_derap.Name = "cb_derap"
        Me.cb_derap.Size = New System.Drawing.Size(15, 14)
        Me.cb_derap.TabIndex = 58
        Me.cb_derap.UseVisualStyleBackColor = True
        '
        'cb_dertm
        '
        Me.cb_dertm.AutoSize = True
        Me.cb_dertm.Location = New System.Drawing.Point(323, 378)
        Me.cb_dertm.Name = "cb_dertm"
        Me.cb_dertm.Size = New System.Drawing.Size(15, 14)
        Me.cb_dertm.TabIndex = 59
        Me.cb_dertm.UseVisualStyleBackColor = True
        '
        'cb_detex
        '
        Me.cb_detex.AutoSize = True
        Me.cb_detex.Location = New System.Drawing.Point(323, 403)
        Me.cb_detex.Name = "cb_detex"
        Me.cb_detex.Size = New System.Drawing.Size(15, 14)
        Me.cb_detex.TabIndex = 60
        Me.cb_detex.UseVisualStyleBackColor = True
        '
        'cb_deWrp
        '
        Me.cb_deWrp.AutoSize = True
        Me.cb_deWrp.Location = New System.Drawing.Point(323, 428)
        Me.cb_deWrp.Name = "cb_deWrp"
        Me.cb_deWrp.Size = New System.Drawing.Size(15, 14)
        Me.cb_deWrp.TabIndex = 61
        Me.cb_deWrp.UseVisualStyleBackColor = True
        '
        'cb_dewss
        '
        Me.cb_dewss.AutoSize = True
        Me.cb_dewss.Location = New System.Drawing.Point(323, 453)
        Me.cb_dewss.Name = "cb_dewss"
        Me.cb_dewss.Size = New System.Drawing.Size(15, 14)
        Me.cb_dewss.TabIndex = 62
        Me.cb_dewss.UseVisualStyleBackColor = True
        '
        'cb_extractPBo
        '
        Me.cb_extractPBo.AutoSize = True
        Me.cb_extractPBo.Location = New System.Drawing.Point(323, 478)
        Me.cb_extractPBo.Name = "cb_extractPBo"
        Me.cb_extractPBo.Size = New System.Drawing.Size(15, 14)
        Me.cb_extractPBo.TabIndex = 63
        Me.cb_extractPBo.UseVisualStyleBackColor = True
        '
        'cb_isRap
        '
        Me.cb_isRap.AutoSize = True
        Me.cb_isRap.Location = New System.Drawing.Point(323, 503)
        Me.cb_isRap.Name = "cb_isRap"
        Me.cb_isRap.Size = New System.Drawing.Size(15, 14)
        Me.cb_isRap.TabIndex = 64
        Me.cb_isRap.UseVisualStyleBackColor = True
        '
        'cb_MakePbo
        '
        Me.cb_MakePbo.AutoSize = True
        Me.cb_MakePbo.Location = New System.Drawing.Point(323, 528)
        Me.cb_MakePbo.Name = "cb_MakePbo"
        Me.cb_MakePbo.Size = New System.Drawing.Size(15, 14)
        Me.cb_MakePbo.TabIndex = 65
        Me.cb_MakePbo.UseVisualStyleBackColor = True
        '
        'cb_MoveFolder
        '
        Me.cb_MoveFolder.AutoSize = True
        Me.cb_MoveFolder.Location = New System.Drawing.Point(323, 553)
        Me.cb_MoveFolder.Name = "cb_MoveFolder"
        Me.cb_MoveFolder.Size = New System.Drawing.Size(15, 14)
        Me.cb_MoveFolder.TabIndex = 66
        Me.cb_MoveFolder.UseVisualStyleBackColor = True
        '
        'cb_queryAddons
        '
        Me.cb_queryAddons.AutoSize = True
        Me.cb_queryAddons.Location = New System.Drawing.Point(323, 578)
        Me.cb_queryAddons.Name = "cb_queryAddons"
        Me.cb_queryAddons.Size = New System.Drawing.Size(15, 14)
        Me.cb_queryAddons.TabIndex = 67
        Me.cb_queryAddons.UseVisualStyleBackColor = True
        '
        'cb_setVersion
        '
        Me.cb_setVersion.AutoSize = True
        Me.cb_setVersion.Location = New System.Drawing.Point(323, 603)
        Me.cb_setVersion.Name = "cb_setVersion"
        Me.cb_setVersion.Size = New System.Drawing.Size(15, 14)
        Me.cb_setVersion.TabIndex = 68
        Me.cb_setVersion.UseVisualStyleBackColor = True
        '
        'strURI
        '
        Me.strURI.Active = False
        Me.strURI.UseAnimation = False
        Me.strURI.UseFading = False
        '
        'ok
        '
        Me.ok.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ok.Location = New System.Drawing.Point(0, 716)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(425, 25)
        Me.ok.TabIndex = 2
        Me.ok.Text = "&Update / Install"
        Me.ok.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Bitstream Vera Sans Mono", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(191, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Community Tools Updater"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Depot: /app/tools/community/"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(157, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Label15"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Type: Public"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(114, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Domain: depot.example"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(306, 69)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(104, 13)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Populate local depot"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(323, 43)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(86, 13)
        Me.LinkLabel2.TabIndex = 10
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Clear local depot"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(313, 17)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(97, 13)
        Me.LinkLabel3.TabIndex = 11
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Explore local depot"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 741)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Community Tools updater"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents l_local_poseidon As System.Windows.Forms.Label
    Friend WithEvents l_local_depbo As System.Windows.Forms.Label
    Friend WithEvents l_local_deogg As System.Windows.Forms.Label
    Friend WithEvents l_local_eliteness As System.Windows.Forms.Label
    Friend WithEvents l_local_pboproject As System.Windows.Forms.Label
    Friend WithEvents l_local_rapify As System.Windows.Forms.Label
    Friend WithEvents l_local_indenter As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents l_depot_poseidon As System.Windows.Forms.Label
    Friend WithEvents l_depot_deogg As System.Windows.Forms.Label
    Friend WithEvents l_depot_eliteness As System.Windows.Forms.Label
    Friend WithEvents l_depot_pboproject As System.Windows.Forms.Label
    Friend WithEvents l_depot_rapify As System.Windows.Forms.Label
    Friend WithEvents l_depot_indenter As System.Windows.Forms.Label
    Friend WithEvents l_depot_depbo As System.Windows.Forms.Label
    Friend WithEvents cb_depbo As System.Windows.Forms.CheckBox
    Friend WithEvents cb_indenter As System.Windows.Forms.CheckBox
    Friend WithEvents cb_rapify As System.Windows.Forms.CheckBox
    Friend WithEvents cb_pboproject As System.Windows.Forms.CheckBox
    Friend WithEvents cb_eliteness As System.Windows.Forms.CheckBox
    Friend WithEvents cb_deogg As System.Windows.Forms.CheckBox
    Friend WithEvents cb_poseidon As System.Windows.Forms.CheckBox
    Friend WithEvents strURI As System.Windows.Forms.ToolTip
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents l_depot_SetVersion As System.Windows.Forms.Label
    Friend WithEvents l_local_SetVersion As System.Windows.Forms.Label
    Friend WithEvents l_depot_QueryAddons As System.Windows.Forms.Label
    Friend WithEvents l_local_QueryAddons As System.Windows.Forms.Label
    Friend WithEvents l_depot_MoveFolder As System.Windows.Forms.Label
    Friend WithEvents l_local_MoveFolder As System.Windows.Forms.Label
    Friend WithEvents l_depot_MakePBO As System.Windows.Forms.Label
    Friend WithEvents l_local_makepbo As System.Windows.Forms.Label
    Friend WithEvents l_depot_IsRap As System.Windows.Forms.Label
    Friend WithEvents l_local_isRap As System.Windows.Forms.Label
    Friend WithEvents l_depot_ExtractPBO As System.Windows.Forms.Label
    Friend WithEvents l_local_extractPbo As System.Windows.Forms.Label
    Friend WithEvents l_depot_deWss As System.Windows.Forms.Label
    Friend WithEvents l_local_deWss As System.Windows.Forms.Label
    Friend WithEvents l_depot_deWrp As System.Windows.Forms.Label
    Friend WithEvents l_local_deWrp As System.Windows.Forms.Label
    Friend WithEvents l_depot_deTex As System.Windows.Forms.Label
    Friend WithEvents l_local_deTex As System.Windows.Forms.Label
    Friend WithEvents l_depot_deRtm As System.Windows.Forms.Label
    Friend WithEvents l_local_deRtm As System.Windows.Forms.Label
    Friend WithEvents l_depot_deRap As System.Windows.Forms.Label
    Friend WithEvents l_local_deRap As System.Windows.Forms.Label
    Friend WithEvents l_depot_dePew As System.Windows.Forms.Label
    Friend WithEvents l_local_dePew As System.Windows.Forms.Label
    Friend WithEvents l_depot_dePac As System.Windows.Forms.Label
    Friend WithEvents l_local_depac As System.Windows.Forms.Label
    Friend WithEvents l_depot_deP3d As System.Windows.Forms.Label
    Friend WithEvents l_local_deP3d As System.Windows.Forms.Label
    Friend WithEvents l_depot_deKey As System.Windows.Forms.Label
    Friend WithEvents l_local_deKey As System.Windows.Forms.Label
    Friend WithEvents l_depot_convertWrp As System.Windows.Forms.Label
    Friend WithEvents l_local_ConvertWrp As System.Windows.Forms.Label
    Friend WithEvents cb_a3toP As System.Windows.Forms.CheckBox
    Friend WithEvents l_local_a3toP As System.Windows.Forms.Label
    Friend WithEvents l_depot_a3toP As System.Windows.Forms.Label
    Friend WithEvents cb_convertWrp As System.Windows.Forms.CheckBox
    Friend WithEvents cb_dekey As System.Windows.Forms.CheckBox
    Friend WithEvents cb_dep3d As System.Windows.Forms.CheckBox
    Friend WithEvents cb_depac As System.Windows.Forms.CheckBox
    Friend WithEvents cb_depew As System.Windows.Forms.CheckBox
    Friend WithEvents cb_derap As System.Windows.Forms.CheckBox
    Friend WithEvents cb_dertm As System.Windows.Forms.CheckBox
    Friend WithEvents cb_detex As System.Windows.Forms.CheckBox
    Friend WithEvents cb_deWrp As System.Windows.Forms.CheckBox
    Friend WithEvents cb_dewss As System.Windows.Forms.CheckBox
    Friend WithEvents cb_extractPBo As System.Windows.Forms.CheckBox
    Friend WithEvents cb_isRap As System.Windows.Forms.CheckBox
    Friend WithEvents cb_MakePbo As System.Windows.Forms.CheckBox
    Friend WithEvents cb_MoveFolder As System.Windows.Forms.CheckBox
    Friend WithEvents cb_queryAddons As System.Windows.Forms.CheckBox
    Friend WithEvents cb_setVersion As System.Windows.Forms.CheckBox

End Class
