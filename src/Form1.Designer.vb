<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinlesenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TroopCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Officer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasDrummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Drummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasBearer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bearer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitEthnic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitAnimation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numInventory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Armour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasMount1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mount1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasMount2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mount2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasMount3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mount3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasGunTrain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GunTrain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasAmmoTrain2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasAmmoTrain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasLimber2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasLimber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasArtillery1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Artillery1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasArtillery2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasArtillery3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Artillery3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasRangedWeapon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RangedWeapon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Accuracy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReloadSkill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnotherUnknown = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ammo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasRangedWeapon2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RangedWeapon2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeleeWeapon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeleeAttack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeBonus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Defense = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnimationType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Drillset = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Drillstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unknown35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab
        '
        Me.Tab.AllowUserToAddRows = False
        Me.Tab.AllowUserToDeleteRows = False
        Me.Tab.AllowUserToResizeRows = False
        Me.Tab.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Tab.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Tab.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tab.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.DataName, Me.TroopCount, Me.Unknown1, Me.Unknown2, Me.Officer, Me.HasDrummer, Me.Drummer, Me.HasBearer, Me.Bearer, Me.UnitName, Me.UnitEthnic, Me.UnitAnimation, Me.xUnit, Me.numInventory, Me.Armour, Me.Unknown3, Me.HasMount1, Me.Mount1, Me.HasMount2, Me.Mount2, Me.HasMount3, Me.Mount3, Me.Unknown4, Me.Unknown5, Me.Unknown6, Me.Unknown7, Me.Unknown8, Me.HasGunTrain, Me.GunTrain, Me.HasAmmoTrain2, Me.HasAmmoTrain, Me.HasLimber2, Me.HasLimber, Me.HasArtillery1, Me.Artillery1, Me.HasArtillery2, Me.HasArtillery3, Me.Artillery3, Me.HasRangedWeapon, Me.RangedWeapon, Me.Accuracy, Me.ReloadSkill, Me.Unknown9, Me.Unknown10, Me.Unknown11, Me.Unknown12, Me.AnotherUnknown, Me.Ammo, Me.HasRangedWeapon2, Me.RangedWeapon2, Me.MeleeWeapon, Me.MeleeAttack, Me.ChargeBonus, Me.Defense, Me.Unknown13, Me.AnimationType, Me.Unknown14, Me.Unknown15, Me.Drillset, Me.Drillstatus, Me.Unknown16, Me.Unknown17, Me.Unknown18, Me.Unknown19, Me.Unknown20, Me.Unknown21, Me.Unknown22, Me.Unknown23, Me.Unknown24, Me.Unknown25, Me.Unknown26, Me.Unknown27, Me.Unknown28, Me.Unknown29, Me.Unknown30, Me.Unknown31, Me.Unknown32, Me.Unknown33, Me.Unknown34, Me.Unknown35})
        Me.Tab.Enabled = False
        Me.Tab.Location = New System.Drawing.Point(12, 42)
        Me.Tab.MultiSelect = False
        Me.Tab.Name = "Tab"
        Me.Tab.RowHeadersVisible = False
        Me.Tab.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Tab.Size = New System.Drawing.Size(948, 617)
        Me.Tab.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(972, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EinlesenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.ToolStripSeparator1, Me.BeendenToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.ToolStripMenuItem1.Text = "&File"
        '
        'EinlesenToolStripMenuItem
        '
        Me.EinlesenToolStripMenuItem.Name = "EinlesenToolStripMenuItem"
        Me.EinlesenToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.EinlesenToolStripMenuItem.Text = "&Scan"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.SpeichernToolStripMenuItem.Text = "&Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(106, 6)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.BeendenToolStripMenuItem.Text = "&End"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 43
        '
        'DataName
        '
        Me.DataName.HeaderText = "Name"
        Me.DataName.Name = "DataName"
        Me.DataName.ReadOnly = True
        Me.DataName.Width = 60
        '
        'TroopCount
        '
        Me.TroopCount.HeaderText = "Troop Count"
        Me.TroopCount.Name = "TroopCount"
        Me.TroopCount.Width = 91
        '
        'Unknown1
        '
        Me.Unknown1.HeaderText = "Unknown 1"
        Me.Unknown1.Name = "Unknown1"
        Me.Unknown1.ReadOnly = True
        Me.Unknown1.Width = 87
        '
        'Unknown2
        '
        Me.Unknown2.HeaderText = "Unknown 2"
        Me.Unknown2.Name = "Unknown2"
        Me.Unknown2.ReadOnly = True
        Me.Unknown2.Width = 87
        '
        'Officer
        '
        Me.Officer.HeaderText = "Officer"
        Me.Officer.Name = "Officer"
        Me.Officer.Width = 63
        '
        'HasDrummer
        '
        Me.HasDrummer.HeaderText = "Has Drummer"
        Me.HasDrummer.Name = "HasDrummer"
        Me.HasDrummer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HasDrummer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HasDrummer.Width = 77
        '
        'Drummer
        '
        Me.Drummer.HeaderText = "Drummer"
        Me.Drummer.Name = "Drummer"
        Me.Drummer.Width = 74
        '
        'HasBearer
        '
        Me.HasBearer.HeaderText = "Has Bearer"
        Me.HasBearer.Name = "HasBearer"
        Me.HasBearer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HasBearer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HasBearer.Width = 66
        '
        'Bearer
        '
        Me.Bearer.HeaderText = "Bearer"
        Me.Bearer.Name = "Bearer"
        Me.Bearer.Width = 63
        '
        'UnitName
        '
        Me.UnitName.HeaderText = "Unit Name"
        Me.UnitName.Name = "UnitName"
        Me.UnitName.Width = 82
        '
        'UnitEthnic
        '
        Me.UnitEthnic.HeaderText = "Unit Ethnic"
        Me.UnitEthnic.Name = "UnitEthnic"
        Me.UnitEthnic.Width = 84
        '
        'UnitAnimation
        '
        Me.UnitAnimation.HeaderText = "UnitAnimation"
        Me.UnitAnimation.Name = "UnitAnimation"
        Me.UnitAnimation.Width = 97
        '
        'xUnit
        '
        Me.xUnit.HeaderText = "xUnit"
        Me.xUnit.Name = "xUnit"
        Me.xUnit.Width = 56
        '
        'numInventory
        '
        Me.numInventory.HeaderText = "Inventorycount"
        Me.numInventory.Name = "numInventory"
        Me.numInventory.Width = 103
        '
        'Armour
        '
        Me.Armour.HeaderText = "Armour"
        Me.Armour.Name = "Armour"
        Me.Armour.Width = 65
        '
        'Unknown3
        '
        Me.Unknown3.HeaderText = "Unknown 3"
        Me.Unknown3.Name = "Unknown3"
        Me.Unknown3.ReadOnly = True
        Me.Unknown3.Width = 87
        '
        'HasMount1
        '
        Me.HasMount1.HeaderText = "Has Mount 1"
        Me.HasMount1.Name = "HasMount1"
        Me.HasMount1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HasMount1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HasMount1.Width = 74
        '
        'Mount1
        '
        Me.Mount1.HeaderText = "Mount 1"
        Me.Mount1.Name = "Mount1"
        Me.Mount1.Width = 71
        '
        'HasMount2
        '
        Me.HasMount2.HeaderText = "Has Mount 2"
        Me.HasMount2.Name = "HasMount2"
        Me.HasMount2.Width = 93
        '
        'Mount2
        '
        Me.Mount2.HeaderText = "Mount 2"
        Me.Mount2.Name = "Mount2"
        Me.Mount2.Width = 71
        '
        'HasMount3
        '
        Me.HasMount3.HeaderText = "Has Mount 3"
        Me.HasMount3.Name = "HasMount3"
        Me.HasMount3.Width = 93
        '
        'Mount3
        '
        Me.Mount3.HeaderText = "Mount 3"
        Me.Mount3.Name = "Mount3"
        Me.Mount3.Width = 71
        '
        'Unknown4
        '
        Me.Unknown4.HeaderText = "Unknown 4"
        Me.Unknown4.Name = "Unknown4"
        Me.Unknown4.ReadOnly = True
        Me.Unknown4.Width = 87
        '
        'Unknown5
        '
        Me.Unknown5.HeaderText = "Unknown 5"
        Me.Unknown5.Name = "Unknown5"
        Me.Unknown5.ReadOnly = True
        Me.Unknown5.Width = 87
        '
        'Unknown6
        '
        Me.Unknown6.HeaderText = "Unknown 6"
        Me.Unknown6.Name = "Unknown6"
        Me.Unknown6.ReadOnly = True
        Me.Unknown6.Width = 87
        '
        'Unknown7
        '
        Me.Unknown7.HeaderText = "Unknown 7"
        Me.Unknown7.Name = "Unknown7"
        Me.Unknown7.ReadOnly = True
        Me.Unknown7.Width = 87
        '
        'Unknown8
        '
        Me.Unknown8.HeaderText = "Unknown 8"
        Me.Unknown8.Name = "Unknown8"
        Me.Unknown8.ReadOnly = True
        Me.Unknown8.Width = 87
        '
        'HasGunTrain
        '
        Me.HasGunTrain.HeaderText = "Has Gun Train"
        Me.HasGunTrain.Name = "HasGunTrain"
        Me.HasGunTrain.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HasGunTrain.Width = 101
        '
        'GunTrain
        '
        Me.GunTrain.HeaderText = "GunTrain"
        Me.GunTrain.Name = "GunTrain"
        Me.GunTrain.Width = 76
        '
        'HasAmmoTrain2
        '
        Me.HasAmmoTrain2.HeaderText = "Has Ammo Train"
        Me.HasAmmoTrain2.Name = "HasAmmoTrain2"
        Me.HasAmmoTrain2.Width = 101
        '
        'HasAmmoTrain
        '
        Me.HasAmmoTrain.HeaderText = "AmmoTrain"
        Me.HasAmmoTrain.Name = "HasAmmoTrain"
        Me.HasAmmoTrain.Width = 85
        '
        'HasLimber2
        '
        Me.HasLimber2.HeaderText = "Has Limber"
        Me.HasLimber2.Name = "HasLimber2"
        Me.HasLimber2.Width = 79
        '
        'HasLimber
        '
        Me.HasLimber.HeaderText = "Limber"
        Me.HasLimber.Name = "HasLimber"
        Me.HasLimber.Width = 63
        '
        'HasArtillery1
        '
        Me.HasArtillery1.HeaderText = "Has Artillery 1"
        Me.HasArtillery1.Name = "HasArtillery1"
        Me.HasArtillery1.Width = 80
        '
        'Artillery1
        '
        Me.Artillery1.HeaderText = "Artillery 1"
        Me.Artillery1.Name = "Artillery1"
        Me.Artillery1.Width = 69
        '
        'HasArtillery2
        '
        Me.HasArtillery2.HeaderText = "Has Artillery 2"
        Me.HasArtillery2.Name = "HasArtillery2"
        Me.HasArtillery2.Width = 80
        '
        'HasArtillery3
        '
        Me.HasArtillery3.HeaderText = "Has Artillery 3"
        Me.HasArtillery3.Name = "HasArtillery3"
        Me.HasArtillery3.Width = 80
        '
        'Artillery3
        '
        Me.Artillery3.HeaderText = "Artillery 3"
        Me.Artillery3.Name = "Artillery3"
        Me.Artillery3.Width = 69
        '
        'HasRangedWeapon
        '
        Me.HasRangedWeapon.HeaderText = "Has Ranged Weapon"
        Me.HasRangedWeapon.Name = "HasRangedWeapon"
        Me.HasRangedWeapon.Width = 124
        '
        'RangedWeapon
        '
        Me.RangedWeapon.HeaderText = "Ranged Weapon"
        Me.RangedWeapon.Name = "RangedWeapon"
        Me.RangedWeapon.Width = 105
        '
        'Accuracy
        '
        Me.Accuracy.HeaderText = "Accuracy"
        Me.Accuracy.Name = "Accuracy"
        Me.Accuracy.Width = 77
        '
        'ReloadSkill
        '
        Me.ReloadSkill.HeaderText = "Reloadskill"
        Me.ReloadSkill.Name = "ReloadSkill"
        Me.ReloadSkill.Width = 83
        '
        'Unknown9
        '
        Me.Unknown9.HeaderText = "Unknown 9"
        Me.Unknown9.Name = "Unknown9"
        Me.Unknown9.ReadOnly = True
        Me.Unknown9.Width = 80
        '
        'Unknown10
        '
        Me.Unknown10.HeaderText = "Unknown 10"
        Me.Unknown10.Name = "Unknown10"
        Me.Unknown10.ReadOnly = True
        Me.Unknown10.Width = 86
        '
        'Unknown11
        '
        Me.Unknown11.HeaderText = "Unknown 11"
        Me.Unknown11.Name = "Unknown11"
        Me.Unknown11.ReadOnly = True
        Me.Unknown11.Width = 86
        '
        'Unknown12
        '
        Me.Unknown12.HeaderText = "Unknown 12"
        Me.Unknown12.Name = "Unknown12"
        Me.Unknown12.ReadOnly = True
        Me.Unknown12.Width = 86
        '
        'AnotherUnknown
        '
        Me.AnotherUnknown.HeaderText = "Unknown"
        Me.AnotherUnknown.Name = "AnotherUnknown"
        Me.AnotherUnknown.ReadOnly = True
        Me.AnotherUnknown.Width = 78
        '
        'Ammo
        '
        Me.Ammo.HeaderText = "Ammo"
        Me.Ammo.Name = "Ammo"
        Me.Ammo.Width = 61
        '
        'HasRangedWeapon2
        '
        Me.HasRangedWeapon2.HeaderText = "Has Ranged Weapon 2"
        Me.HasRangedWeapon2.Name = "HasRangedWeapon2"
        Me.HasRangedWeapon2.Width = 133
        '
        'RangedWeapon2
        '
        Me.RangedWeapon2.HeaderText = "Ranged Weapon 2"
        Me.RangedWeapon2.Name = "RangedWeapon2"
        Me.RangedWeapon2.Width = 113
        '
        'MeleeWeapon
        '
        Me.MeleeWeapon.HeaderText = "Melee Weapon"
        Me.MeleeWeapon.Name = "MeleeWeapon"
        Me.MeleeWeapon.Width = 97
        '
        'MeleeAttack
        '
        Me.MeleeAttack.HeaderText = "Meleeattack"
        Me.MeleeAttack.Name = "MeleeAttack"
        Me.MeleeAttack.Width = 91
        '
        'ChargeBonus
        '
        Me.ChargeBonus.HeaderText = "Chargebonus"
        Me.ChargeBonus.Name = "ChargeBonus"
        Me.ChargeBonus.Width = 95
        '
        'Defense
        '
        Me.Defense.HeaderText = "Defense"
        Me.Defense.Name = "Defense"
        Me.Defense.Width = 72
        '
        'Unknown13
        '
        Me.Unknown13.HeaderText = "Unknown 13"
        Me.Unknown13.Name = "Unknown13"
        Me.Unknown13.ReadOnly = True
        Me.Unknown13.Width = 86
        '
        'AnimationType
        '
        Me.AnimationType.HeaderText = "Animation Type"
        Me.AnimationType.Name = "AnimationType"
        Me.AnimationType.Width = 97
        '
        'Unknown14
        '
        Me.Unknown14.HeaderText = "Unknown 14"
        Me.Unknown14.Name = "Unknown14"
        Me.Unknown14.ReadOnly = True
        Me.Unknown14.Width = 86
        '
        'Unknown15
        '
        Me.Unknown15.HeaderText = "Unknown 15"
        Me.Unknown15.Name = "Unknown15"
        Me.Unknown15.ReadOnly = True
        Me.Unknown15.Width = 86
        '
        'Drillset
        '
        Me.Drillset.HeaderText = "Drillset"
        Me.Drillset.Name = "Drillset"
        Me.Drillset.Width = 63
        '
        'Drillstatus
        '
        Me.Drillstatus.HeaderText = "Drillstatus"
        Me.Drillstatus.Name = "Drillstatus"
        Me.Drillstatus.Width = 77
        '
        'Unknown16
        '
        Me.Unknown16.HeaderText = "Unknown 16"
        Me.Unknown16.Name = "Unknown16"
        Me.Unknown16.ReadOnly = True
        Me.Unknown16.Width = 86
        '
        'Unknown17
        '
        Me.Unknown17.HeaderText = "Unknown 17"
        Me.Unknown17.Name = "Unknown17"
        Me.Unknown17.ReadOnly = True
        Me.Unknown17.Width = 86
        '
        'Unknown18
        '
        Me.Unknown18.HeaderText = "Unknown 18"
        Me.Unknown18.Name = "Unknown18"
        Me.Unknown18.ReadOnly = True
        Me.Unknown18.Width = 86
        '
        'Unknown19
        '
        Me.Unknown19.HeaderText = "Unknown 19"
        Me.Unknown19.Name = "Unknown19"
        Me.Unknown19.ReadOnly = True
        Me.Unknown19.Width = 86
        '
        'Unknown20
        '
        Me.Unknown20.HeaderText = "Unknown 20"
        Me.Unknown20.Name = "Unknown20"
        Me.Unknown20.ReadOnly = True
        Me.Unknown20.Width = 86
        '
        'Unknown21
        '
        Me.Unknown21.HeaderText = "Unknown 21"
        Me.Unknown21.Name = "Unknown21"
        Me.Unknown21.ReadOnly = True
        Me.Unknown21.Width = 86
        '
        'Unknown22
        '
        Me.Unknown22.HeaderText = "Unknown 22"
        Me.Unknown22.Name = "Unknown22"
        Me.Unknown22.ReadOnly = True
        Me.Unknown22.Width = 86
        '
        'Unknown23
        '
        Me.Unknown23.HeaderText = "Unknown 23"
        Me.Unknown23.Name = "Unknown23"
        Me.Unknown23.ReadOnly = True
        Me.Unknown23.Width = 86
        '
        'Unknown24
        '
        Me.Unknown24.HeaderText = "Unknown 24"
        Me.Unknown24.Name = "Unknown24"
        Me.Unknown24.ReadOnly = True
        Me.Unknown24.Width = 86
        '
        'Unknown25
        '
        Me.Unknown25.HeaderText = "Unknown 25"
        Me.Unknown25.Name = "Unknown25"
        Me.Unknown25.ReadOnly = True
        Me.Unknown25.Width = 86
        '
        'Unknown26
        '
        Me.Unknown26.HeaderText = "Unknown 26"
        Me.Unknown26.Name = "Unknown26"
        Me.Unknown26.ReadOnly = True
        Me.Unknown26.Width = 86
        '
        'Unknown27
        '
        Me.Unknown27.HeaderText = "Unknown 27"
        Me.Unknown27.Name = "Unknown27"
        Me.Unknown27.ReadOnly = True
        Me.Unknown27.Width = 86
        '
        'Unknown28
        '
        Me.Unknown28.HeaderText = "Unknown 28"
        Me.Unknown28.Name = "Unknown28"
        Me.Unknown28.ReadOnly = True
        Me.Unknown28.Width = 86
        '
        'Unknown29
        '
        Me.Unknown29.HeaderText = "Unknown 29"
        Me.Unknown29.Name = "Unknown29"
        Me.Unknown29.ReadOnly = True
        Me.Unknown29.Width = 86
        '
        'Unknown30
        '
        Me.Unknown30.HeaderText = "Unknown 30"
        Me.Unknown30.Name = "Unknown30"
        Me.Unknown30.ReadOnly = True
        Me.Unknown30.Width = 86
        '
        'Unknown31
        '
        Me.Unknown31.HeaderText = "Unknown 31"
        Me.Unknown31.Name = "Unknown31"
        Me.Unknown31.ReadOnly = True
        Me.Unknown31.Width = 86
        '
        'Unknown32
        '
        Me.Unknown32.HeaderText = "Unknown 32"
        Me.Unknown32.Name = "Unknown32"
        Me.Unknown32.ReadOnly = True
        Me.Unknown32.Width = 86
        '
        'Unknown33
        '
        Me.Unknown33.HeaderText = "Unknown 33"
        Me.Unknown33.Name = "Unknown33"
        Me.Unknown33.ReadOnly = True
        Me.Unknown33.Width = 86
        '
        'Unknown34
        '
        Me.Unknown34.HeaderText = "Unknown 34"
        Me.Unknown34.Name = "Unknown34"
        Me.Unknown34.ReadOnly = True
        Me.Unknown34.Width = 86
        '
        'Unknown35
        '
        Me.Unknown35.HeaderText = "Unknown 35"
        Me.Unknown35.Name = "Unknown35"
        Me.Unknown35.ReadOnly = True
        Me.Unknown35.Width = 86
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(972, 671)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tab)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(980, 705)
        Me.MinimumSize = New System.Drawing.Size(980, 705)
        Me.Name = "Form1"
        Me.Text = "Unit Stats Editor"
        CType(Me.Tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab As System.Windows.Forms.DataGridView
    Friend WithEvents DataSetName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinlesenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TroopCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Officer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasDrummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Drummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasBearer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bearer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitEthnic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitAnimation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents numInventory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Armour As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasMount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mount1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasMount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mount2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasMount3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mount3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasGunTrain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GunTrain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasAmmoTrain2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasAmmoTrain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasLimber2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasLimber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasArtillery1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Artillery1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasArtillery2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasArtillery3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Artillery3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasRangedWeapon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RangedWeapon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Accuracy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReloadSkill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnotherUnknown As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ammo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasRangedWeapon2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RangedWeapon2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeleeWeapon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeleeAttack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChargeBonus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Defense As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnimationType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Drillset As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Drillstatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unknown35 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
