<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GRAVIni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GRAVIni))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtPercentageOfEachItemToTake_Food = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPercentageToDropItems = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPercentageOfEachItemToTake = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtExpScalar = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtAmountOfFoodToEatWhenHealing = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAmountOfHealthGainedFromFood = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDurationBetweenHealingFromFood = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtHungerPercentToAllowHealing = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDamageFromStarving = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMaxAmountOfFoodAmount = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAmountOfHungerToRestore = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAmountOfFoodToEat = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDurationBetweenEating = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStartingFood = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRunningSpeed = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtHealingRate = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPerHealingHitResourceAmount = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtHarvestingRate = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtHarvestRange = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtWeaponRateOfFire = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPerHarvestHitResourceAmount = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.chkStargateReturnPortalCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkStargateMoonCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkStargatePlanetCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkAlarmCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkGunTurretCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkStorageBinCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkArrowSignCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkAreaTotemCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkUplinkCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkCampFireCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkBeaconCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkFlagCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkWorldArtifactOpenerCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkHarvesterCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkArmoryCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkFactoryCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkScienceStationCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkPowerRelayCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkGeneratorCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkFarmCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkLaserFenceCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkNexusShieldCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.chkBridgeCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkRoomWithDoorCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkLookoutCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkSupportWithLadderCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkSupportCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkBalconyCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkStairRoomCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkClosedRoomCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkTeleporterCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkStairsCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.chkDoorCanBeDamaged = New System.Windows.Forms.CheckBox()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.butExport = New System.Windows.Forms.Button()
        Me.butImport = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(12, 78)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(719, 350)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtPercentageOfEachItemToTake_Food)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.txtPercentageToDropItems)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.txtPercentageOfEachItemToTake)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txtExpScalar)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(711, 324)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Experience && Drop Rates"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtPercentageOfEachItemToTake_Food
        '
        Me.txtPercentageOfEachItemToTake_Food.Location = New System.Drawing.Point(231, 95)
        Me.txtPercentageOfEachItemToTake_Food.Name = "txtPercentageOfEachItemToTake_Food"
        Me.txtPercentageOfEachItemToTake_Food.Size = New System.Drawing.Size(114, 20)
        Me.txtPercentageOfEachItemToTake_Food.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(171, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Percentage of Food to Take:"
        '
        'txtPercentageToDropItems
        '
        Me.txtPercentageToDropItems.Location = New System.Drawing.Point(231, 69)
        Me.txtPercentageToDropItems.Name = "txtPercentageToDropItems"
        Me.txtPercentageToDropItems.Size = New System.Drawing.Size(114, 20)
        Me.txtPercentageToDropItems.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Percentage to Drop Items:"
        '
        'txtPercentageOfEachItemToTake
        '
        Me.txtPercentageOfEachItemToTake.Location = New System.Drawing.Point(231, 43)
        Me.txtPercentageOfEachItemToTake.Name = "txtPercentageOfEachItemToTake"
        Me.txtPercentageOfEachItemToTake.Size = New System.Drawing.Size(114, 20)
        Me.txtPercentageOfEachItemToTake.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Percentage of Each Item to Take:"
        '
        'txtExpScalar
        '
        Me.txtExpScalar.Location = New System.Drawing.Point(231, 7)
        Me.txtExpScalar.Name = "txtExpScalar"
        Me.txtExpScalar.Size = New System.Drawing.Size(114, 20)
        Me.txtExpScalar.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Experience Scale:"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtAmountOfFoodToEatWhenHealing)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtAmountOfHealthGainedFromFood)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtDurationBetweenHealingFromFood)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtHungerPercentToAllowHealing)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtDamageFromStarving)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtMaxAmountOfFoodAmount)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtAmountOfHungerToRestore)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtAmountOfFoodToEat)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtDurationBetweenEating)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtStartingFood)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtRunningSpeed)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(711, 324)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Speed and Food Consumption"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtAmountOfFoodToEatWhenHealing
        '
        Me.txtAmountOfFoodToEatWhenHealing.Location = New System.Drawing.Point(231, 277)
        Me.txtAmountOfFoodToEatWhenHealing.Name = "txtAmountOfFoodToEatWhenHealing"
        Me.txtAmountOfFoodToEatWhenHealing.Size = New System.Drawing.Size(114, 20)
        Me.txtAmountOfFoodToEatWhenHealing.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(213, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Amount of Food to Eat from Healing:"
        '
        'txtAmountOfHealthGainedFromFood
        '
        Me.txtAmountOfHealthGainedFromFood.Location = New System.Drawing.Point(231, 251)
        Me.txtAmountOfHealthGainedFromFood.Name = "txtAmountOfHealthGainedFromFood"
        Me.txtAmountOfHealthGainedFromFood.Size = New System.Drawing.Size(114, 20)
        Me.txtAmountOfHealthGainedFromFood.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 254)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(213, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Amount of Health Gained from Food:"
        '
        'txtDurationBetweenHealingFromFood
        '
        Me.txtDurationBetweenHealingFromFood.Location = New System.Drawing.Point(231, 225)
        Me.txtDurationBetweenHealingFromFood.Name = "txtDurationBetweenHealingFromFood"
        Me.txtDurationBetweenHealingFromFood.Size = New System.Drawing.Size(114, 20)
        Me.txtDurationBetweenHealingFromFood.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(219, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Duration Between Healing from Food:"
        '
        'txtHungerPercentToAllowHealing
        '
        Me.txtHungerPercentToAllowHealing.Location = New System.Drawing.Point(231, 199)
        Me.txtHungerPercentToAllowHealing.Name = "txtHungerPercentToAllowHealing"
        Me.txtHungerPercentToAllowHealing.Size = New System.Drawing.Size(114, 20)
        Me.txtHungerPercentToAllowHealing.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(196, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Hunger Percent to Allow Healing:"
        '
        'txtDamageFromStarving
        '
        Me.txtDamageFromStarving.Location = New System.Drawing.Point(231, 173)
        Me.txtDamageFromStarving.Name = "txtDamageFromStarving"
        Me.txtDamageFromStarving.Size = New System.Drawing.Size(114, 20)
        Me.txtDamageFromStarving.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Damage from Starving:"
        '
        'txtMaxAmountOfFoodAmount
        '
        Me.txtMaxAmountOfFoodAmount.Location = New System.Drawing.Point(231, 147)
        Me.txtMaxAmountOfFoodAmount.Name = "txtMaxAmountOfFoodAmount"
        Me.txtMaxAmountOfFoodAmount.Size = New System.Drawing.Size(114, 20)
        Me.txtMaxAmountOfFoodAmount.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Max. Amount of Food:"
        '
        'txtAmountOfHungerToRestore
        '
        Me.txtAmountOfHungerToRestore.Location = New System.Drawing.Point(231, 121)
        Me.txtAmountOfHungerToRestore.Name = "txtAmountOfHungerToRestore"
        Me.txtAmountOfHungerToRestore.Size = New System.Drawing.Size(114, 20)
        Me.txtAmountOfHungerToRestore.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Amount of Hunger to Restore:"
        '
        'txtAmountOfFoodToEat
        '
        Me.txtAmountOfFoodToEat.Location = New System.Drawing.Point(231, 95)
        Me.txtAmountOfFoodToEat.Name = "txtAmountOfFoodToEat"
        Me.txtAmountOfFoodToEat.Size = New System.Drawing.Size(114, 20)
        Me.txtAmountOfFoodToEat.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Amount of Food to Eat:"
        '
        'txtDurationBetweenEating
        '
        Me.txtDurationBetweenEating.Location = New System.Drawing.Point(231, 69)
        Me.txtDurationBetweenEating.Name = "txtDurationBetweenEating"
        Me.txtDurationBetweenEating.Size = New System.Drawing.Size(114, 20)
        Me.txtDurationBetweenEating.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Duration Between Eating:"
        '
        'txtStartingFood
        '
        Me.txtStartingFood.Location = New System.Drawing.Point(231, 43)
        Me.txtStartingFood.Name = "txtStartingFood"
        Me.txtStartingFood.Size = New System.Drawing.Size(114, 20)
        Me.txtStartingFood.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Starting Food Amount:"
        '
        'txtRunningSpeed
        '
        Me.txtRunningSpeed.Location = New System.Drawing.Point(231, 7)
        Me.txtRunningSpeed.Name = "txtRunningSpeed"
        Me.txtRunningSpeed.Size = New System.Drawing.Size(114, 20)
        Me.txtRunningSpeed.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Running Speed:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtHealingRate)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.txtPerHealingHitResourceAmount)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.txtHarvestingRate)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.txtHarvestRange)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.txtWeaponRateOfFire)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.txtPerHarvestHitResourceAmount)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(711, 324)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Weapons - Multitool"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtHealingRate
        '
        Me.txtHealingRate.Location = New System.Drawing.Point(231, 137)
        Me.txtHealingRate.Name = "txtHealingRate"
        Me.txtHealingRate.Size = New System.Drawing.Size(114, 20)
        Me.txtHealingRate.TabIndex = 29
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(145, 13)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Healing/Repairing Rate:"
        '
        'txtPerHealingHitResourceAmount
        '
        Me.txtPerHealingHitResourceAmount.Location = New System.Drawing.Point(231, 111)
        Me.txtPerHealingHitResourceAmount.Name = "txtPerHealingHitResourceAmount"
        Me.txtPerHealingHitResourceAmount.Size = New System.Drawing.Size(114, 20)
        Me.txtPerHealingHitResourceAmount.TabIndex = 27
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 114)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(220, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Healing/Repairing Resources per Hit:"
        '
        'txtHarvestingRate
        '
        Me.txtHarvestingRate.Location = New System.Drawing.Point(231, 85)
        Me.txtHarvestingRate.Name = "txtHarvestingRate"
        Me.txtHarvestingRate.Size = New System.Drawing.Size(114, 20)
        Me.txtHarvestingRate.TabIndex = 25
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 13)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Harvesting Rate:"
        '
        'txtHarvestRange
        '
        Me.txtHarvestRange.Location = New System.Drawing.Point(231, 59)
        Me.txtHarvestRange.Name = "txtHarvestRange"
        Me.txtHarvestRange.Size = New System.Drawing.Size(114, 20)
        Me.txtHarvestRange.TabIndex = 23
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Harvest Range:"
        '
        'txtWeaponRateOfFire
        '
        Me.txtWeaponRateOfFire.Location = New System.Drawing.Point(231, 33)
        Me.txtWeaponRateOfFire.Name = "txtWeaponRateOfFire"
        Me.txtWeaponRateOfFire.Size = New System.Drawing.Size(114, 20)
        Me.txtWeaponRateOfFire.TabIndex = 21
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Rate of Fire"
        '
        'txtPerHarvestHitResourceAmount
        '
        Me.txtPerHarvestHitResourceAmount.Location = New System.Drawing.Point(231, 7)
        Me.txtPerHarvestHitResourceAmount.Name = "txtPerHarvestHitResourceAmount"
        Me.txtPerHarvestHitResourceAmount.Size = New System.Drawing.Size(114, 20)
        Me.txtPerHarvestHitResourceAmount.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(210, 13)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Per Harvest Hit - Resource Amount:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.chkStargateReturnPortalCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkStargateMoonCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkStargatePlanetCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkAlarmCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkGunTurretCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkStorageBinCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkArrowSignCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkAreaTotemCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkUplinkCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkCampFireCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkBeaconCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkFlagCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkWorldArtifactOpenerCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkHarvesterCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkArmoryCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkFactoryCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkScienceStationCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkPowerRelayCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkGeneratorCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkFarmCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkLaserFenceCanBeDamaged)
        Me.TabPage4.Controls.Add(Me.chkNexusShieldCanBeDamaged)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(711, 324)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Placed Items - Damage"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'chkStargateReturnPortalCanBeDamaged
        '
        Me.chkStargateReturnPortalCanBeDamaged.AutoSize = True
        Me.chkStargateReturnPortalCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStargateReturnPortalCanBeDamaged.Location = New System.Drawing.Point(347, 239)
        Me.chkStargateReturnPortalCanBeDamaged.Name = "chkStargateReturnPortalCanBeDamaged"
        Me.chkStargateReturnPortalCanBeDamaged.Size = New System.Drawing.Size(253, 17)
        Me.chkStargateReturnPortalCanBeDamaged.TabIndex = 21
        Me.chkStargateReturnPortalCanBeDamaged.Text = "Stargate (return portal) can be damaged"
        Me.chkStargateReturnPortalCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkStargateMoonCanBeDamaged
        '
        Me.chkStargateMoonCanBeDamaged.AutoSize = True
        Me.chkStargateMoonCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStargateMoonCanBeDamaged.Location = New System.Drawing.Point(347, 216)
        Me.chkStargateMoonCanBeDamaged.Name = "chkStargateMoonCanBeDamaged"
        Me.chkStargateMoonCanBeDamaged.Size = New System.Drawing.Size(214, 17)
        Me.chkStargateMoonCanBeDamaged.TabIndex = 20
        Me.chkStargateMoonCanBeDamaged.Text = "Stargate (moon) can be damaged"
        Me.chkStargateMoonCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkStargatePlanetCanBeDamaged
        '
        Me.chkStargatePlanetCanBeDamaged.AutoSize = True
        Me.chkStargatePlanetCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStargatePlanetCanBeDamaged.Location = New System.Drawing.Point(347, 193)
        Me.chkStargatePlanetCanBeDamaged.Name = "chkStargatePlanetCanBeDamaged"
        Me.chkStargatePlanetCanBeDamaged.Size = New System.Drawing.Size(219, 17)
        Me.chkStargatePlanetCanBeDamaged.TabIndex = 19
        Me.chkStargatePlanetCanBeDamaged.Text = "Stargate (planet) can be damaged"
        Me.chkStargatePlanetCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkAlarmCanBeDamaged
        '
        Me.chkAlarmCanBeDamaged.AutoSize = True
        Me.chkAlarmCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlarmCanBeDamaged.Location = New System.Drawing.Point(347, 170)
        Me.chkAlarmCanBeDamaged.Name = "chkAlarmCanBeDamaged"
        Me.chkAlarmCanBeDamaged.Size = New System.Drawing.Size(155, 17)
        Me.chkAlarmCanBeDamaged.TabIndex = 18
        Me.chkAlarmCanBeDamaged.Text = "Alarm can be damaged"
        Me.chkAlarmCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkGunTurretCanBeDamaged
        '
        Me.chkGunTurretCanBeDamaged.AutoSize = True
        Me.chkGunTurretCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGunTurretCanBeDamaged.Location = New System.Drawing.Point(347, 147)
        Me.chkGunTurretCanBeDamaged.Name = "chkGunTurretCanBeDamaged"
        Me.chkGunTurretCanBeDamaged.Size = New System.Drawing.Size(185, 17)
        Me.chkGunTurretCanBeDamaged.TabIndex = 17
        Me.chkGunTurretCanBeDamaged.Text = "Gun Turret can be damaged"
        Me.chkGunTurretCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkStorageBinCanBeDamaged
        '
        Me.chkStorageBinCanBeDamaged.AutoSize = True
        Me.chkStorageBinCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStorageBinCanBeDamaged.Location = New System.Drawing.Point(347, 124)
        Me.chkStorageBinCanBeDamaged.Name = "chkStorageBinCanBeDamaged"
        Me.chkStorageBinCanBeDamaged.Size = New System.Drawing.Size(190, 17)
        Me.chkStorageBinCanBeDamaged.TabIndex = 16
        Me.chkStorageBinCanBeDamaged.Text = "Storage Bin can be damaged"
        Me.chkStorageBinCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkArrowSignCanBeDamaged
        '
        Me.chkArrowSignCanBeDamaged.AutoSize = True
        Me.chkArrowSignCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkArrowSignCanBeDamaged.Location = New System.Drawing.Point(347, 101)
        Me.chkArrowSignCanBeDamaged.Name = "chkArrowSignCanBeDamaged"
        Me.chkArrowSignCanBeDamaged.Size = New System.Drawing.Size(185, 17)
        Me.chkArrowSignCanBeDamaged.TabIndex = 15
        Me.chkArrowSignCanBeDamaged.Text = "Arrow Sign can be damaged"
        Me.chkArrowSignCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkAreaTotemCanBeDamaged
        '
        Me.chkAreaTotemCanBeDamaged.AutoSize = True
        Me.chkAreaTotemCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAreaTotemCanBeDamaged.Location = New System.Drawing.Point(347, 78)
        Me.chkAreaTotemCanBeDamaged.Name = "chkAreaTotemCanBeDamaged"
        Me.chkAreaTotemCanBeDamaged.Size = New System.Drawing.Size(189, 17)
        Me.chkAreaTotemCanBeDamaged.TabIndex = 14
        Me.chkAreaTotemCanBeDamaged.Text = "Area Totem can be damaged"
        Me.chkAreaTotemCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkUplinkCanBeDamaged
        '
        Me.chkUplinkCanBeDamaged.AutoSize = True
        Me.chkUplinkCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUplinkCanBeDamaged.Location = New System.Drawing.Point(347, 55)
        Me.chkUplinkCanBeDamaged.Name = "chkUplinkCanBeDamaged"
        Me.chkUplinkCanBeDamaged.Size = New System.Drawing.Size(160, 17)
        Me.chkUplinkCanBeDamaged.TabIndex = 13
        Me.chkUplinkCanBeDamaged.Text = "Uplink can be damaged"
        Me.chkUplinkCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkCampFireCanBeDamaged
        '
        Me.chkCampFireCanBeDamaged.AutoSize = True
        Me.chkCampFireCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCampFireCanBeDamaged.Location = New System.Drawing.Point(347, 32)
        Me.chkCampFireCanBeDamaged.Name = "chkCampFireCanBeDamaged"
        Me.chkCampFireCanBeDamaged.Size = New System.Drawing.Size(180, 17)
        Me.chkCampFireCanBeDamaged.TabIndex = 12
        Me.chkCampFireCanBeDamaged.Text = "Camp Fire can be damaged"
        Me.chkCampFireCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkBeaconCanBeDamaged
        '
        Me.chkBeaconCanBeDamaged.AutoSize = True
        Me.chkBeaconCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBeaconCanBeDamaged.Location = New System.Drawing.Point(347, 9)
        Me.chkBeaconCanBeDamaged.Name = "chkBeaconCanBeDamaged"
        Me.chkBeaconCanBeDamaged.Size = New System.Drawing.Size(167, 17)
        Me.chkBeaconCanBeDamaged.TabIndex = 11
        Me.chkBeaconCanBeDamaged.Text = "Beacon can be damaged"
        Me.chkBeaconCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkFlagCanBeDamaged
        '
        Me.chkFlagCanBeDamaged.AutoSize = True
        Me.chkFlagCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFlagCanBeDamaged.Location = New System.Drawing.Point(12, 239)
        Me.chkFlagCanBeDamaged.Name = "chkFlagCanBeDamaged"
        Me.chkFlagCanBeDamaged.Size = New System.Drawing.Size(148, 17)
        Me.chkFlagCanBeDamaged.TabIndex = 10
        Me.chkFlagCanBeDamaged.Text = "Flag can be damaged"
        Me.chkFlagCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkWorldArtifactOpenerCanBeDamaged
        '
        Me.chkWorldArtifactOpenerCanBeDamaged.AutoSize = True
        Me.chkWorldArtifactOpenerCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWorldArtifactOpenerCanBeDamaged.Location = New System.Drawing.Point(12, 216)
        Me.chkWorldArtifactOpenerCanBeDamaged.Name = "chkWorldArtifactOpenerCanBeDamaged"
        Me.chkWorldArtifactOpenerCanBeDamaged.Size = New System.Drawing.Size(247, 17)
        Me.chkWorldArtifactOpenerCanBeDamaged.TabIndex = 9
        Me.chkWorldArtifactOpenerCanBeDamaged.Text = "World Artifact Opener can be damaged"
        Me.chkWorldArtifactOpenerCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkHarvesterCanBeDamaged
        '
        Me.chkHarvesterCanBeDamaged.AutoSize = True
        Me.chkHarvesterCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHarvesterCanBeDamaged.Location = New System.Drawing.Point(12, 193)
        Me.chkHarvesterCanBeDamaged.Name = "chkHarvesterCanBeDamaged"
        Me.chkHarvesterCanBeDamaged.Size = New System.Drawing.Size(179, 17)
        Me.chkHarvesterCanBeDamaged.TabIndex = 8
        Me.chkHarvesterCanBeDamaged.Text = "Harvester can be damaged"
        Me.chkHarvesterCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkArmoryCanBeDamaged
        '
        Me.chkArmoryCanBeDamaged.AutoSize = True
        Me.chkArmoryCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkArmoryCanBeDamaged.Location = New System.Drawing.Point(12, 170)
        Me.chkArmoryCanBeDamaged.Name = "chkArmoryCanBeDamaged"
        Me.chkArmoryCanBeDamaged.Size = New System.Drawing.Size(162, 17)
        Me.chkArmoryCanBeDamaged.TabIndex = 7
        Me.chkArmoryCanBeDamaged.Text = "Armory can be damaged"
        Me.chkArmoryCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkFactoryCanBeDamaged
        '
        Me.chkFactoryCanBeDamaged.AutoSize = True
        Me.chkFactoryCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFactoryCanBeDamaged.Location = New System.Drawing.Point(12, 147)
        Me.chkFactoryCanBeDamaged.Name = "chkFactoryCanBeDamaged"
        Me.chkFactoryCanBeDamaged.Size = New System.Drawing.Size(166, 17)
        Me.chkFactoryCanBeDamaged.TabIndex = 6
        Me.chkFactoryCanBeDamaged.Text = "Factory can be damaged"
        Me.chkFactoryCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkScienceStationCanBeDamaged
        '
        Me.chkScienceStationCanBeDamaged.AutoSize = True
        Me.chkScienceStationCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScienceStationCanBeDamaged.Location = New System.Drawing.Point(12, 124)
        Me.chkScienceStationCanBeDamaged.Name = "chkScienceStationCanBeDamaged"
        Me.chkScienceStationCanBeDamaged.Size = New System.Drawing.Size(214, 17)
        Me.chkScienceStationCanBeDamaged.TabIndex = 5
        Me.chkScienceStationCanBeDamaged.Text = "Science Station can be damaged"
        Me.chkScienceStationCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkPowerRelayCanBeDamaged
        '
        Me.chkPowerRelayCanBeDamaged.AutoSize = True
        Me.chkPowerRelayCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerRelayCanBeDamaged.Location = New System.Drawing.Point(12, 101)
        Me.chkPowerRelayCanBeDamaged.Name = "chkPowerRelayCanBeDamaged"
        Me.chkPowerRelayCanBeDamaged.Size = New System.Drawing.Size(195, 17)
        Me.chkPowerRelayCanBeDamaged.TabIndex = 4
        Me.chkPowerRelayCanBeDamaged.Text = "Power Relay can be damaged"
        Me.chkPowerRelayCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkGeneratorCanBeDamaged
        '
        Me.chkGeneratorCanBeDamaged.AutoSize = True
        Me.chkGeneratorCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeneratorCanBeDamaged.Location = New System.Drawing.Point(12, 78)
        Me.chkGeneratorCanBeDamaged.Name = "chkGeneratorCanBeDamaged"
        Me.chkGeneratorCanBeDamaged.Size = New System.Drawing.Size(180, 17)
        Me.chkGeneratorCanBeDamaged.TabIndex = 3
        Me.chkGeneratorCanBeDamaged.Text = "Generator can be damaged"
        Me.chkGeneratorCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkFarmCanBeDamaged
        '
        Me.chkFarmCanBeDamaged.AutoSize = True
        Me.chkFarmCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFarmCanBeDamaged.Location = New System.Drawing.Point(12, 55)
        Me.chkFarmCanBeDamaged.Name = "chkFarmCanBeDamaged"
        Me.chkFarmCanBeDamaged.Size = New System.Drawing.Size(151, 17)
        Me.chkFarmCanBeDamaged.TabIndex = 2
        Me.chkFarmCanBeDamaged.Text = "Farm can be damaged"
        Me.chkFarmCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkLaserFenceCanBeDamaged
        '
        Me.chkLaserFenceCanBeDamaged.AutoSize = True
        Me.chkLaserFenceCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLaserFenceCanBeDamaged.Location = New System.Drawing.Point(12, 32)
        Me.chkLaserFenceCanBeDamaged.Name = "chkLaserFenceCanBeDamaged"
        Me.chkLaserFenceCanBeDamaged.Size = New System.Drawing.Size(194, 17)
        Me.chkLaserFenceCanBeDamaged.TabIndex = 1
        Me.chkLaserFenceCanBeDamaged.Text = "Laser Fence can be damaged"
        Me.chkLaserFenceCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkNexusShieldCanBeDamaged
        '
        Me.chkNexusShieldCanBeDamaged.AutoSize = True
        Me.chkNexusShieldCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNexusShieldCanBeDamaged.Location = New System.Drawing.Point(12, 9)
        Me.chkNexusShieldCanBeDamaged.Name = "chkNexusShieldCanBeDamaged"
        Me.chkNexusShieldCanBeDamaged.Size = New System.Drawing.Size(198, 17)
        Me.chkNexusShieldCanBeDamaged.TabIndex = 0
        Me.chkNexusShieldCanBeDamaged.Text = "Nexus Shield can be damaged"
        Me.chkNexusShieldCanBeDamaged.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.chkBridgeCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkRoomWithDoorCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkLookoutCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkSupportWithLadderCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkSupportCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkBalconyCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkStairRoomCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkClosedRoomCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkTeleporterCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkStairsCanBeDamaged)
        Me.TabPage5.Controls.Add(Me.chkDoorCanBeDamaged)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(711, 324)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Structural Buildings - Damage"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'chkBridgeCanBeDamaged
        '
        Me.chkBridgeCanBeDamaged.AutoSize = True
        Me.chkBridgeCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBridgeCanBeDamaged.Location = New System.Drawing.Point(12, 239)
        Me.chkBridgeCanBeDamaged.Name = "chkBridgeCanBeDamaged"
        Me.chkBridgeCanBeDamaged.Size = New System.Drawing.Size(160, 17)
        Me.chkBridgeCanBeDamaged.TabIndex = 11
        Me.chkBridgeCanBeDamaged.Text = "Bridge can be damaged"
        Me.chkBridgeCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkRoomWithDoorCanBeDamaged
        '
        Me.chkRoomWithDoorCanBeDamaged.AutoSize = True
        Me.chkRoomWithDoorCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRoomWithDoorCanBeDamaged.Location = New System.Drawing.Point(12, 216)
        Me.chkRoomWithDoorCanBeDamaged.Name = "chkRoomWithDoorCanBeDamaged"
        Me.chkRoomWithDoorCanBeDamaged.Size = New System.Drawing.Size(214, 17)
        Me.chkRoomWithDoorCanBeDamaged.TabIndex = 10
        Me.chkRoomWithDoorCanBeDamaged.Text = "Room with Door can be damaged"
        Me.chkRoomWithDoorCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkLookoutCanBeDamaged
        '
        Me.chkLookoutCanBeDamaged.AutoSize = True
        Me.chkLookoutCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLookoutCanBeDamaged.Location = New System.Drawing.Point(12, 193)
        Me.chkLookoutCanBeDamaged.Name = "chkLookoutCanBeDamaged"
        Me.chkLookoutCanBeDamaged.Size = New System.Drawing.Size(170, 17)
        Me.chkLookoutCanBeDamaged.TabIndex = 9
        Me.chkLookoutCanBeDamaged.Text = "Lookout can be damaged"
        Me.chkLookoutCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkSupportWithLadderCanBeDamaged
        '
        Me.chkSupportWithLadderCanBeDamaged.AutoSize = True
        Me.chkSupportWithLadderCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSupportWithLadderCanBeDamaged.Location = New System.Drawing.Point(12, 170)
        Me.chkSupportWithLadderCanBeDamaged.Name = "chkSupportWithLadderCanBeDamaged"
        Me.chkSupportWithLadderCanBeDamaged.Size = New System.Drawing.Size(238, 17)
        Me.chkSupportWithLadderCanBeDamaged.TabIndex = 8
        Me.chkSupportWithLadderCanBeDamaged.Text = "Support with Ladder can be damaged"
        Me.chkSupportWithLadderCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkSupportCanBeDamaged
        '
        Me.chkSupportCanBeDamaged.AutoSize = True
        Me.chkSupportCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSupportCanBeDamaged.Location = New System.Drawing.Point(12, 147)
        Me.chkSupportCanBeDamaged.Name = "chkSupportCanBeDamaged"
        Me.chkSupportCanBeDamaged.Size = New System.Drawing.Size(168, 17)
        Me.chkSupportCanBeDamaged.TabIndex = 7
        Me.chkSupportCanBeDamaged.Text = "Support can be damaged"
        Me.chkSupportCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkBalconyCanBeDamaged
        '
        Me.chkBalconyCanBeDamaged.AutoSize = True
        Me.chkBalconyCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBalconyCanBeDamaged.Location = New System.Drawing.Point(12, 124)
        Me.chkBalconyCanBeDamaged.Name = "chkBalconyCanBeDamaged"
        Me.chkBalconyCanBeDamaged.Size = New System.Drawing.Size(169, 17)
        Me.chkBalconyCanBeDamaged.TabIndex = 6
        Me.chkBalconyCanBeDamaged.Text = "Balcony can be damaged"
        Me.chkBalconyCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkStairRoomCanBeDamaged
        '
        Me.chkStairRoomCanBeDamaged.AutoSize = True
        Me.chkStairRoomCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStairRoomCanBeDamaged.Location = New System.Drawing.Point(12, 101)
        Me.chkStairRoomCanBeDamaged.Name = "chkStairRoomCanBeDamaged"
        Me.chkStairRoomCanBeDamaged.Size = New System.Drawing.Size(186, 17)
        Me.chkStairRoomCanBeDamaged.TabIndex = 5
        Me.chkStairRoomCanBeDamaged.Text = "Stair Room can be damaged"
        Me.chkStairRoomCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkClosedRoomCanBeDamaged
        '
        Me.chkClosedRoomCanBeDamaged.AutoSize = True
        Me.chkClosedRoomCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClosedRoomCanBeDamaged.Location = New System.Drawing.Point(12, 78)
        Me.chkClosedRoomCanBeDamaged.Name = "chkClosedRoomCanBeDamaged"
        Me.chkClosedRoomCanBeDamaged.Size = New System.Drawing.Size(198, 17)
        Me.chkClosedRoomCanBeDamaged.TabIndex = 4
        Me.chkClosedRoomCanBeDamaged.Text = "Closed Room can be damaged"
        Me.chkClosedRoomCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkTeleporterCanBeDamaged
        '
        Me.chkTeleporterCanBeDamaged.AutoSize = True
        Me.chkTeleporterCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTeleporterCanBeDamaged.Location = New System.Drawing.Point(12, 55)
        Me.chkTeleporterCanBeDamaged.Name = "chkTeleporterCanBeDamaged"
        Me.chkTeleporterCanBeDamaged.Size = New System.Drawing.Size(182, 17)
        Me.chkTeleporterCanBeDamaged.TabIndex = 3
        Me.chkTeleporterCanBeDamaged.Text = "Teleporter can be damaged"
        Me.chkTeleporterCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkStairsCanBeDamaged
        '
        Me.chkStairsCanBeDamaged.AutoSize = True
        Me.chkStairsCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStairsCanBeDamaged.Location = New System.Drawing.Point(12, 32)
        Me.chkStairsCanBeDamaged.Name = "chkStairsCanBeDamaged"
        Me.chkStairsCanBeDamaged.Size = New System.Drawing.Size(156, 17)
        Me.chkStairsCanBeDamaged.TabIndex = 2
        Me.chkStairsCanBeDamaged.Text = "Stairs can be damaged"
        Me.chkStairsCanBeDamaged.UseVisualStyleBackColor = True
        '
        'chkDoorCanBeDamaged
        '
        Me.chkDoorCanBeDamaged.AutoSize = True
        Me.chkDoorCanBeDamaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDoorCanBeDamaged.Location = New System.Drawing.Point(12, 9)
        Me.chkDoorCanBeDamaged.Name = "chkDoorCanBeDamaged"
        Me.chkDoorCanBeDamaged.Size = New System.Drawing.Size(151, 17)
        Me.chkDoorCanBeDamaged.TabIndex = 1
        Me.chkDoorCanBeDamaged.Text = "Door can be damaged"
        Me.chkDoorCanBeDamaged.UseVisualStyleBackColor = True
        '
        'butSave
        '
        Me.butSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(259, 470)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(102, 36)
        Me.butSave.TabIndex = 1
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(381, 470)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(102, 36)
        Me.butClose.TabIndex = 2
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(745, 24)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "GRAV Server - Advanced Server Settings"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(497, 34)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "NOTICE: Editing of these settings is performed at your own risk. You could potent" & _
            "ially mess the game up by using extreme values!"
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'butExport
        '
        Me.butExport.Location = New System.Drawing.Point(375, 434)
        Me.butExport.Name = "butExport"
        Me.butExport.Size = New System.Drawing.Size(77, 25)
        Me.butExport.TabIndex = 5
        Me.butExport.Text = "Export"
        Me.ToolTip1.SetToolTip(Me.butExport, "Allows you to save the settings on this screen to a seperate file that can be imp" & _
        "orted." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Useful for backing up configuration changes m" & _
        "ade from this screen (new patches overwrite your configuration).")
        Me.butExport.UseVisualStyleBackColor = True
        '
        'butImport
        '
        Me.butImport.Location = New System.Drawing.Point(290, 434)
        Me.butImport.Name = "butImport"
        Me.butImport.Size = New System.Drawing.Size(77, 25)
        Me.butImport.TabIndex = 6
        Me.butImport.Text = "Import"
        Me.ToolTip1.SetToolTip(Me.butImport, "Import a previously exported configuration.")
        Me.butImport.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Information"
        '
        'GRAVIni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 516)
        Me.Controls.Add(Me.butImport)
        Me.Controls.Add(Me.butExport)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GRAVIni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GRAV Advanced Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents txtRunningSpeed As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtDurationBetweenEating As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtStartingFood As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtAmountOfFoodToEat As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtAmountOfHungerToRestore As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtDurationBetweenHealingFromFood As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtHungerPercentToAllowHealing As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtDamageFromStarving As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtMaxAmountOfFoodAmount As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtAmountOfFoodToEatWhenHealing As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtAmountOfHealthGainedFromFood As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtExpScalar As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtPercentageOfEachItemToTake_Food As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtPercentageToDropItems As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtPercentageOfEachItemToTake As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents butSave As Button
    Friend WithEvents butClose As Button
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents txtHarvestingRate As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtHarvestRange As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtWeaponRateOfFire As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtPerHarvestHitResourceAmount As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtHealingRate As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtPerHealingHitResourceAmount As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents chkWorldArtifactOpenerCanBeDamaged As CheckBox
    Friend WithEvents chkHarvesterCanBeDamaged As CheckBox
    Friend WithEvents chkArmoryCanBeDamaged As CheckBox
    Friend WithEvents chkFactoryCanBeDamaged As CheckBox
    Friend WithEvents chkScienceStationCanBeDamaged As CheckBox
    Friend WithEvents chkPowerRelayCanBeDamaged As CheckBox
    Friend WithEvents chkGeneratorCanBeDamaged As CheckBox
    Friend WithEvents chkFarmCanBeDamaged As CheckBox
    Friend WithEvents chkLaserFenceCanBeDamaged As CheckBox
    Friend WithEvents chkNexusShieldCanBeDamaged As CheckBox
    Friend WithEvents chkStargateReturnPortalCanBeDamaged As CheckBox
    Friend WithEvents chkStargateMoonCanBeDamaged As CheckBox
    Friend WithEvents chkStargatePlanetCanBeDamaged As CheckBox
    Friend WithEvents chkAlarmCanBeDamaged As CheckBox
    Friend WithEvents chkGunTurretCanBeDamaged As CheckBox
    Friend WithEvents chkStorageBinCanBeDamaged As CheckBox
    Friend WithEvents chkArrowSignCanBeDamaged As CheckBox
    Friend WithEvents chkAreaTotemCanBeDamaged As CheckBox
    Friend WithEvents chkUplinkCanBeDamaged As CheckBox
    Friend WithEvents chkCampFireCanBeDamaged As CheckBox
    Friend WithEvents chkBeaconCanBeDamaged As CheckBox
    Friend WithEvents chkFlagCanBeDamaged As CheckBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents chkBridgeCanBeDamaged As CheckBox
    Friend WithEvents chkRoomWithDoorCanBeDamaged As CheckBox
    Friend WithEvents chkLookoutCanBeDamaged As CheckBox
    Friend WithEvents chkSupportWithLadderCanBeDamaged As CheckBox
    Friend WithEvents chkSupportCanBeDamaged As CheckBox
    Friend WithEvents chkBalconyCanBeDamaged As CheckBox
    Friend WithEvents chkStairRoomCanBeDamaged As CheckBox
    Friend WithEvents chkClosedRoomCanBeDamaged As CheckBox
    Friend WithEvents chkTeleporterCanBeDamaged As CheckBox
    Friend WithEvents chkStairsCanBeDamaged As CheckBox
    Friend WithEvents chkDoorCanBeDamaged As CheckBox
    Friend WithEvents dlgOpen As OpenFileDialog
    Friend WithEvents dlgSave As SaveFileDialog
    Friend WithEvents butExport As Button
    Friend WithEvents butImport As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
