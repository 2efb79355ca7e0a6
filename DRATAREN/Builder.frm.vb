' Builds the builder form's lookup arrays and pools of reusable controls. SetControlArray first
' gathers designer-made TabControls and Panels into indexed arrays. It then creates hidden
' controls in three loops: two filler panels, ten base-unit slots, and thirty-one stanchion-kit
' and hutch-shelf slots. Each created control is added to the form and stored at its loop index in
' an mDeclare array or a form array, so the pieces of slot n sit at index n everywhere. Within a
' slot, each part-number label and its option picture share mouse handlers and carry the slot
' number as text in Tag.
Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each call creates a new set of controls and handler hookups and overwrites the array entries
	''' with the newest set. The receiving arrays must accept indices 0 to 1, 0 to 9 and 0 to 30, or
	''' the assignments throw IndexOutOfRangeException.
	''' </summary>
	Private Sub SetControlArray()
		' One counter is reused by all three loops; each For statement resets it to 0.
		Dim lCounter As Integer

		' Array position is the lookup key. Element k is BaseUnitTypek, so indices 0 through 17
		' map straight to the designer TabControl with the same number.
		BaseUnitConfigurationTypePage = New TabControl() {BaseUnitType0, BaseUnitType1, BaseUnitType2, BaseUnitType3, BaseUnitType4, BaseUnitType5, BaseUnitType6, BaseUnitType7, BaseUnitType8, _
			BaseUnitType9, BaseUnitType10, BaseUnitType11, BaseUnitType12, BaseUnitType13, BaseUnitType14, BaseUnitType15, BaseUnitType16, BaseUnitType17}

		' The order in this list sets each panel's index, not the panel's name, and the order
		' differs between the height arrays. SingleSlidingDoor_1H is element 0 of these 12
		' one-high panels, while SingleSlidingDoor_1and1HalfH is element 17 of the
		' one-and-a-half-high array. Reordering any list changes which panel a stored index refers
		' to.
		BaseUnitOneHighPage = New Panel() {SingleSlidingDoor_1H, DoubleSlidingDoor_1HT, DoubleSlidingDoor_1H, Open_1H, Open_1HD, DrawerCombinations_dbl_1H, DrawerCombinations_Sngl_1H, _
			DrawerCombinations_Triple_1H, Hinged_Door_Sngl_1H, HingedDoor_Dbl_1H, HingedDoor_Trl_1H, HingedDoor_DrawerCombination_Trl_1H}
		' The 14 two-high panels follow their own order, so index i here need not be the same
		' style as index i in the other two height arrays.
		BaseUnitTwoHighPage = New Panel() {SingleSlidingDoor_2H, DoubleSlidingDoor_2H, DrawerCombinations_dbl_2H, DrawerCombinations_Sngl_2H, HingedDoor_Dbl_2H, Hinged_Door_Sngl_2H, _
			HingedDoor_DrawerCombination_Sngl_2H, HingedDoor_DrawerCombination_Dbl_2H, HingedDoor_OpenStorageUnit_Sngl_2H, _
			HingedDoor_OpenStorageUnit_dbl_2H, Open_2H, Open_2HD, OpenStorageWidthDrawer_Dbl_2H, OpenStorageWidthDrawer_Single_2H}

		' 18 panels, indices 0 to 17; sliding-door panels sit at both ends of this list.
		BaseUnitOneAndOneHalfHighPage = New Panel() {DoubleSlidingDoor_1and1HalfH, DoubleSlidingDoor_1and1HalfHT, _
			DrawerCombinations_dbl_1and1HalfH, DrawerCombinations_Sngl_1and1HalfH, DrawerCombinations_Triple_1and1HalfH, _
			HingedDoor_Dbl_1and1HalfH, Hinged_Door_Sngl_1and1HalfH, HingedDoor_Trl_1and1HalfH, HingedDoor_DrawerCombination_Sngl_1and1HalfH, _
			HingedDoor_DrawerCombination_Dbl_1and1HalfH, HingedDoor_DrawerCombination_Trl_1and1HalfH, _
			HingedDoor_OpenStorageUnit_Sngl_1and1HalfH, HingedDoor_OpenStorageUnit_dbl_1and1HalfH, Open_1and1HalfH, _
			Open_1and1HalfHD, OpenStorageWidthDrawer_Dlb_1and1halfH, OpenStorageWidthDrawer_Single_1and1halfH, SingleSlidingDoor_1and1HalfH}

		Dim objLabelCaption As Font
		Dim lContainerBackColor As System.Drawing.Color
		Dim lForeColor As System.Drawing.Color

		' One 7-point Arial Font instance is shared by most part-number and quantity labels below.
		' Only the total-height labels get their own font.
		objLabelCaption = New Font("Arial", 7)
		lForeColor = System.Drawing.Color.Black
		' Controls given this color take the floor label's background. Others below use
		' Transparent or Lime instead, so backgrounds are not uniform across the pools.
		lContainerBackColor = Me.lblFloor.BackColor
		Dim origin As Point
		Dim pnlSize As Size
		' Every option picture is 10 by 10. With StretchImage, the Complete resource image is
		' scaled to fill exactly that square.
		pnlSize = New Size(10, 10)

		' The loops never change this point, so every created control except the total-height
		' labels starts stacked at (1800, 1800).
		origin = New Point(1800, 1800)
		' Two filler panels, indices 0 and 1, both with the filler-panel context menu.
		For lCounter = 0 To 1
			_fillerPanel = New FillerPanel
			With _fillerPanel
				.Name = "fillerPanel" + lCounter.ToString()
				' Setting Parent to pnlRoom and then calling Me.Controls.Add leaves the form as
				' the final parent. A WinForms control has one parent, and Controls.Add moves it.
				' The same pairing recurs for every pnlRoom control below.
				.Parent = pnlRoom
				.Location = origin
				.Index = lCounter
				.Cursor = Cursors.Hand
				.ContextMenuStrip = mnuPopupFillerPanel
				.Visible = False
			End With
			' The _fillerPanel field is overwritten on each pass, so after the loop it holds only
			' the last panel. mDeclare.cFillerPanel keeps both.
			Me.Controls.Add(_fillerPanel)
			mDeclare.cFillerPanel(lCounter) = _fillerPanel
		Next lCounter

		' Ten base-unit slots. For index lCounter, each pass creates the following: the base unit
		' and its top-view copy; part-number labels with option pictures for the base, the back,
		' both accessory shelves and the storage top; two shelf quantity labels; the storage top;
		' an overhead with its label and picture; and a total-height label.
		For lCounter = 0 To 9
			_cBaseUnit = New BaseUnit
			With _cBaseUnit
				' Names are a prefix plus the index, so slot 3 gets "Base3". The labels and
				' pictures below join their caption or option constant with the index the same
				' way.
				.Name = "Base" + lCounter.ToString()
				.Parent = Me
				.Location = origin
				.Index = lCounter
				.ContextMenuStrip = mnuPopupBase
				.Visible = False
			End With
			Me.Controls.Add(_cBaseUnit)
			' The same six handler methods serve all ten base units. The instance that raised an
			' event can be told apart only through the event's sender.
			AddHandler _cBaseUnit.MouseDown, AddressOf cBase_MouseDown
			AddHandler _cBaseUnit.MouseMove, AddressOf cBase_MouseMove
			AddHandler _cBaseUnit.MouseHover, AddressOf cBase_MouseHover
			AddHandler _cBaseUnit.MouseLeave, AddressOf cBase_MouseLeave
			AddHandler _cBaseUnit.LostFocus, AddressOf cBase_LostFocus
			AddHandler _cBaseUnit.MouseUp, AddressOf cBase_MouseUp
			mDeclare.cBase(lCounter) = _cBaseUnit
			' The top-view copy shares the slot index but is disabled and marked TopView. It has a
			' single border and no handlers or context menu. Being disabled, it receives no mouse
			' input.
			_cBaseTopView = New BaseUnit
			With _cBaseTopView
				.Name = "BaseTopview" + lCounter.ToString()
				.Parent = Me
				.Location = origin
				.Index = CShort(lCounter)
				.Visible = False
				.Enabled = False
				.BorderStyle = BorderStyle.FixedSingle
				.TopView = True
			End With
			Me.Controls.Add(_cBaseTopView)
			mDeclare.cBaseTopView(lCounter) = _cBaseTopView

			_lblBasePartNumber = New System.Windows.Forms.Label
			With _lblBasePartNumber
				' basePNCaption is both the name prefix and the starting text. The TextChanged and
				' VisibleChanged hookups fire whenever later code sets the text or shows the
				' label.
				.Name = basePNCaption + lCounter.ToString()
				.ContextMenuStrip = mnuPopupBase
				.Parent = pnlRoom
				.Location = origin
				.Text = basePNCaption
				' Tag holds the slot index as a string, for example "3" for slot 3. The matching
				' option picture gets the same Tag, so a slot's label and picture carry equal
				' Tags.
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Cursor = Cursors.Hand
				AddHandler .TextChanged, AddressOf lblBasepartnumber_TextChanged
				AddHandler .VisibleChanged, AddressOf lblBasePartnumber_VisibleChanged

				AddHandler .MouseMove, AddressOf lblBasepartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblBasepartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblBasepartnumber_MouseLeave
				' Every part-number and quantity label sends MouseDown to lblPartnumber_MouseDown,
				' while the option pictures send it to picOption_MouseDown.
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown

				.Font = objLabelCaption
				.ForeColor = lForeColor
				.BackColor = lContainerBackColor
				.Visible = False
				.BringToFront()
			End With
			Me.Controls.Add(_lblBasePartNumber)
			lblBasePartNumber(lCounter) = _lblBasePartNumber
			' The option picture reuses the label's move, hover and leave handlers, so hovering
			' either member of the pair reaches the same code.
			_picOptionBase = (New System.Windows.Forms.PictureBox)
			With _picOptionBase
				.Name = baseOption + lCounter.ToString()
				.ContextMenuStrip = mnuPopupBase
				.BackColor = lContainerBackColor
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Cursor = Cursors.Hand
				.Tag = CStr(lCounter)
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				AddHandler .MouseMove, AddressOf lblBasepartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblBasepartnumber_MouseHover

				AddHandler .MouseDown, AddressOf picOption_MouseDown
				AddHandler .MouseLeave, AddressOf lblBasepartnumber_MouseLeave
				.Visible = False
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionBase)
			picOptionBase(lCounter) = _picOptionBase

			_lblBackPartnumber = New System.Windows.Forms.Label
			With _lblBackPartnumber
				.Name = backPNCaption + lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				' The back label's starting text reuses backPNCaption, as do both accessory-shelf
				' labels below. Only their names differ.
				.Text = backPNCaption
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Cursor = Cursors.Hand
				.Visible = False
				.BringToFront()
				AddHandler .TextChanged, AddressOf lblBackpartnumber_TextChanged
				AddHandler .VisibleChanged, AddressOf lblBackPartnumber_VisibleChanged

				AddHandler .MouseMove, AddressOf lblBackPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblBackPartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblBackpartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
				.Font = objLabelCaption
				.ForeColor = lForeColor
				' Unlike the base label, the back label and its picture are Transparent and have
				' no context menu.
				.BackColor = Drawing.Color.Transparent
			End With
			Me.Controls.Add(_lblBackPartnumber)
			lblBackPartnumber(lCounter) = _lblBackPartnumber

			_picOptionBaseBack = New System.Windows.Forms.PictureBox
			With _picOptionBaseBack
				.Name = baseBackOption + lCounter.ToString()
				.BackColor = Drawing.Color.Transparent
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Tag = CStr(lCounter)
				.Cursor = Cursors.Hand
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				AddHandler .MouseMove, AddressOf lblBackPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblBackPartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblBackpartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf picOption_MouseDown
				.Visible = False
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionBaseBack)
			picOptionBaseBack(lCounter) = _picOptionBaseBack

			' The two accessory-shelf label and picture pairs are built alike. The shelf 1 pair
			' takes the floor label's color, while the shelf 2 pair is Transparent.
			_lblAccessorShelf1Parnumber = New Label
			With _lblAccessorShelf1Parnumber
				.Name = "AccessorShelf1Parnumber" & lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				.Text = backPNCaption
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Cursor = Cursors.Hand
				.Visible = False
				.BringToFront()
				AddHandler .TextChanged, AddressOf lblAccessoryshelf1Partnumber_TextChanged
				AddHandler .VisibleChanged, AddressOf lblAccessoryShelf1Partnumber_VisibleChanged

				AddHandler .MouseMove, AddressOf lblAccessoryShelf1partnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblAccessoryShelf1partnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblAccessoryshelf1Partnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
				.Font = objLabelCaption
				.BackColor = lContainerBackColor
				.ForeColor = lForeColor
			End With
			Me.Controls.Add(_lblAccessorShelf1Parnumber)
			lblAccessoryShelf1Partnumber(lCounter) = _lblAccessorShelf1Parnumber

			_picOptionAccessorShelf1 = New PictureBox
			With _picOptionAccessorShelf1
				.Name = "AccessorShelf1Option" & lCounter.ToString()
				.BackColor = lContainerBackColor
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Tag = CStr(lCounter)
				.Cursor = Cursors.Hand
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				.Visible = False
				AddHandler .MouseMove, AddressOf lblAccessoryShelf1partnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblAccessoryShelf1partnumber_MouseHover

				AddHandler .MouseDown, AddressOf picOption_MouseDown
				AddHandler .MouseLeave, AddressOf lblAccessoryshelf1Partnumber_MouseLeave
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionAccessorShelf1)
			picOptAccessoryShelf1(lCounter) = _picOptionAccessorShelf1

			_lblAccessorShelf2Parnumber = New System.Windows.Forms.Label
			With _lblAccessorShelf2Parnumber
				.Name = "AccessorShelf2Parnumber" & lCounter.ToString()
				.BackColor = System.Drawing.Color.Transparent
				.Parent = pnlRoom
				.Location = origin
				.Text = backPNCaption
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Cursor = Cursors.Hand
				.Visible = False
				.BringToFront()
				AddHandler .TextChanged, AddressOf lblAccessoryshelf2Partnumber_TextChanged
				AddHandler .VisibleChanged, AddressOf lblAccessoryShelf2Partnumber_VisibleChanged

				AddHandler .MouseMove, AddressOf lblAccessoryShelf2partnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblAccessoryShelf2partnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblAccessoryshelf2Partnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
				.Font = objLabelCaption
				.ForeColor = lForeColor
			End With
			Me.Controls.Add(_lblAccessorShelf2Parnumber)
			lblAccessoryShelf2Partnumber(lCounter) = _lblAccessorShelf2Parnumber

			_picOptionAccessorShelf2 = New PictureBox
			With _picOptionAccessorShelf2
				' ToString without parentheses is the same call as ToString() in Visual Basic.
				.Name = "AccessorShelf2Option" & lCounter.ToString
				.BackColor = Drawing.Color.Transparent
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Tag = CStr(lCounter)
				.Cursor = Cursors.Hand
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				.Visible = False
				AddHandler .MouseMove, AddressOf lblAccessoryShelf2partnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblAccessoryShelf2partnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblAccessoryshelf2Partnumber_MouseLeave
				AddHandler .MouseDown, AddressOf picOption_MouseDown
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionAccessorShelf2)
			picOptAccessoryShelf2(lCounter) = _picOptionAccessorShelf2

			' Quantity labels start with empty text and a Lime background. Each reuses the
			' handlers of its shelf's part-number label: shelf 2 here, shelf 1 next. Shelf 2's
			' quantity label is created first.
			_lblAccessorShelf2QTY = New System.Windows.Forms.Label()
			With _lblAccessorShelf2QTY
				.Name = "AccessoryShelfQty2" + lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				.Text = ""
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Visible = False
				.Cursor = Cursors.Hand
				.BringToFront()
				.Font = objLabelCaption
				.ForeColor = lForeColor
				.BackColor = System.Drawing.Color.Lime
				AddHandler .MouseMove, AddressOf lblAccessoryShelf2partnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblAccessoryShelf2partnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblAccessoryshelf2Partnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
			End With
			Me.Controls.Add(_lblAccessorShelf2QTY)
			lblAccessoryShelf2QTY(lCounter) = _lblAccessorShelf2QTY

			_lblAccessorShelf1QTY = New System.Windows.Forms.Label()
			With _lblAccessorShelf1QTY
				.Name = "AccessoryShelfQty1" + lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				.Text = ""
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Visible = False
				.BringToFront()
				.Cursor = Cursors.Hand
				.Font = objLabelCaption
				.ForeColor = lForeColor
				.BackColor = System.Drawing.Color.Lime
				AddHandler .MouseMove, AddressOf lblAccessoryShelf1partnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblAccessoryShelf1partnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblAccessoryshelf1Partnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
			End With
			Me.Controls.Add(_lblAccessorShelf1QTY)
			lblAccessoryShelf1QTY(lCounter) = _lblAccessorShelf1QTY

			' The storage top has no context menu. Its MouseDown and MouseLeave go to the
			' cStorageTop handlers, while move and hover go to the cBaseTop handlers.
			_storageTop = New BaseUnitTop
			With _storageTop
				.Name = "StorageTop" + lCounter.ToString()
				.Parent = Me
				.Location = origin
				.Index = lCounter
				.Visible = False
			End With
			Me.Controls.Add(_storageTop)
			AddHandler _storageTop.MouseDown, AddressOf cStorageTop_MouseDown
			AddHandler _storageTop.MouseLeave, AddressOf cStorageTop_MouseLeave
			AddHandler _storageTop.MouseMove, AddressOf cBaseTop_MouseMove
			AddHandler _storageTop.MouseHover, AddressOf cBaseTop_MouseHover
			mDeclare.cStorageTop(lCounter) = _storageTop

			_lblTopPartnumber = New System.Windows.Forms.Label
			With _lblTopPartnumber
				' topPNCaption serves as both the name prefix and the starting text, like the
				' other part-number labels.
				.Name = topPNCaption + lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				.Text = topPNCaption
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Cursor = Cursors.Hand
				AddHandler .TextChanged, AddressOf lblBasetoppartnumber_TextChanged
				AddHandler .VisibleChanged, AddressOf lblBaseTopPartnumber_VisibleChanged

				AddHandler .MouseMove, AddressOf lblStorageTopPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblStorageToppartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblStorageToppartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
				.Font = objLabelCaption
				.ForeColor = lForeColor
				.BackColor = lContainerBackColor
				.Visible = False
				.BringToFront()
			End With
			Me.Controls.Add(_lblTopPartnumber)
			lblTopPartnumber(lCounter) = _lblTopPartnumber

			' The storage-top option picture shares the top label's move, hover and leave
			' handlers. It gets its own pictures' MouseDown handler.
			_picOptionBaseTop = (New System.Windows.Forms.PictureBox)
			With _picOptionBaseTop
				.Name = baseTopOption + lCounter.ToString()
				.BackColor = lContainerBackColor
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Tag = CStr(lCounter)
				AddHandler .MouseMove, AddressOf lblStorageTopPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblStorageToppartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblStorageToppartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf picOption_MouseDown
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				.Visible = False
				.Cursor = Cursors.Hand
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionBaseTop)
			picOptionBaseTop(lCounter) = _picOptionBaseTop

			' Overheads get MouseUp as well as MouseDown, a LostFocus handler and their own context
			' menu, like base units. Unlike base units, they have no top-view copy.
			_overhead = New Overhead
			With _overhead
				.Name = "overhead" + lCounter.ToString()
				.Parent = Me
				.Location = origin
				.Index = CShort(lCounter)
				.Visible = False
				.ContextMenuStrip = mnuPopupOverhead
				AddHandler .MouseDown, AddressOf cOverhead_MouseDown
				AddHandler .MouseMove, AddressOf cOverhead_MouseMove
				AddHandler .MouseHover, AddressOf cOverhead_MouseHover
				AddHandler .MouseLeave, AddressOf cOverhead_MouseLeave
				AddHandler .MouseUp, AddressOf cOverhead_MouseUp
				AddHandler .LostFocus, AddressOf cOverhead_LostFocus
			End With
			Me.Controls.Add(_overhead)
			mDeclare.cOverhead(lCounter) = _overhead

			' The overhead label has no TextChanged handler, unlike the base, back, accessory and
			' top labels.
			_lblOverheadPartnumber = New System.Windows.Forms.Label
			With _lblOverheadPartnumber
				.Name = OverheadPNCaption + lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				.Text = OverheadPNCaption
				.Tag = CStr(lCounter)
				.AutoSize = True
				AddHandler .MouseMove, AddressOf lblOverheadPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblOverheadPartnumber_MouseHover
				AddHandler .MouseLeave, AddressOf lblOverheadPartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
				AddHandler .VisibleChanged, AddressOf lblOverheadPartnumber_VisibleChanged

				.Cursor = Cursors.Hand
				.Visible = False
				.BringToFront()

				.Font = objLabelCaption
				.ForeColor = lForeColor
				.BackColor = Drawing.Color.Transparent
			End With
			Me.Controls.Add(_lblOverheadPartnumber)
			lblOverheadPartnumber(lCounter) = _lblOverheadPartnumber

			_picOptionOverhead = (New System.Windows.Forms.PictureBox)
			With _picOptionOverhead
				.Name = overheadOption + lCounter.ToString()
				.BackColor = Drawing.Color.Transparent
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Tag = CStr(lCounter)
				AddHandler .MouseMove, AddressOf lblOverheadPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblOverheadPartnumber_MouseHover
				AddHandler .MouseLeave, AddressOf lblOverheadPartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf picOption_MouseDown
				' The overhead option picture shares its label's VisibleChanged handler, so
				' showing or hiding either one runs the same method.
				AddHandler .VisibleChanged, AddressOf lblOverheadPartnumber_VisibleChanged
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				.Visible = False
				.Cursor = Cursors.Hand
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionOverhead)
			picOptionOverhead(lCounter) = _picOptionOverhead

			' One total-height label per slot, placed at (800, 100) rather than the shared origin.
			' It gets a tooltip and a 9-point bold Arial font created fresh on each pass. It has
			' no mouse handlers.
			_lblTotalStorageHeight = New System.Windows.Forms.Label
			With _lblTotalStorageHeight
				.Name = "totalStorageHeight" + lCounter.ToString()
				.Parent = pnlRoom
				.Location = New Point(800, 100)
				.Text = "TotalHeight"
				.Tag = CStr(lCounter)
				.AutoSize = True
				.Cursor = Cursors.Hand
				ToolTip.SetToolTip(_lblTotalStorageHeight, "Total Storage Height.")

				.Visible = False
				.BringToFront()

				.Font = New Font("Arial", 9, FontStyle.Bold)
				.ForeColor = lForeColor
				.BackColor = Drawing.Color.Transparent
			End With
			Me.Controls.Add(_lblTotalStorageHeight)
			lblTotalStorageHeight(lCounter) = _lblTotalStorageHeight

		Next lCounter

		' Thirty-one stanchion-kit slots, indices 0 through 30. Each has a kit, its top-view copy,
		' a part-number label, an option picture, and a hutch shelf with its own label and
		' picture. Unlike base slots, these have no back, accessory or total-height controls.
		For lCounter = 0 To 30
			_StanchionKit = New StanchionKit
			With _StanchionKit
				.Name = "StanchionKit" + lCounter.ToString()
				.Location = origin
				.Parent = Me
				.Index = lCounter
				.Visible = False
				.ContextMenuStrip = mnuPopupStanchionKit
			End With
			Me.Controls.Add(_StanchionKit)
			' Kits get the same six event kinds as base units, each routed to a cStanchionKit
			' handler shared by all thirty-one.
			AddHandler _StanchionKit.MouseDown, AddressOf cStanchionKits_MouseDown
			AddHandler _StanchionKit.MouseMove, AddressOf cStanchionKits_MouseMove
			AddHandler _StanchionKit.MouseHover, AddressOf cStanchionKits_MouseHover
			AddHandler _StanchionKit.MouseLeave, AddressOf cStanchionkits_MouseLeave
			AddHandler _StanchionKit.LostFocus, AddressOf cStanchionKits_LostFocus
			AddHandler _StanchionKit.MouseUp, AddressOf cstanchionKit_MouseUp
			mDeclare.cStanchionKit(lCounter) = _StanchionKit
			' Like the base top view, this copy is disabled and marked TopView. Unlike it, it
			' keeps the kit context menu and gets no FixedSingle border.
			_StanchionKitTopView = New StanchionKit
			With _StanchionKitTopView
				.Name = "StanchionKitTopView" + lCounter.ToString()
				.Location = origin
				.Parent = Me
				.Enabled = False
				.TopView = True
				.Index = lCounter
				.Visible = False
				.ContextMenuStrip = mnuPopupStanchionKit
			End With
			Me.Controls.Add(_StanchionKitTopView)
			mDeclare.cStanchionKitTopView(lCounter) = _StanchionKitTopView

			_lblStanchionKitPartnumber = New System.Windows.Forms.Label
			With _lblStanchionKitPartnumber
				' stanchion1PNCaption again doubles as name prefix and starting text, for example
				' the caption followed by "30" for the last slot.
				.Name = stanchion1PNCaption + lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				.Text = stanchion1PNCaption
				.Tag = CStr(lCounter)
				.AutoSize = True
				AddHandler .TextChanged, AddressOf lblStanchionKitPartnumber_TextChanged
				AddHandler .VisibleChanged, AddressOf lblStanchionKitPartnumber_VisibleChanged

				AddHandler .MouseMove, AddressOf lblStanchionKitPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblStanchionKitPartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblStanchionKitpartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown

				.Cursor = Cursors.Hand
				.Font = objLabelCaption
				.ForeColor = lForeColor
				.BackColor = System.Drawing.Color.Transparent
				.Visible = False
				.BringToFront()
			End With
			Me.Controls.Add(_lblStanchionKitPartnumber)
			lblStanchionKitPartnumber(lCounter) = _lblStanchionKitPartnumber

			_picOptionStanchionKit = (New System.Windows.Forms.PictureBox)
			With _picOptionStanchionKit
				.Name = stanchionKitOption1 + lCounter.ToString()
				.BackColor = Drawing.Color.Transparent
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Tag = CStr(lCounter)
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				AddHandler .MouseMove, AddressOf lblStanchionKitPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblStanchionKitPartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblStanchionKitpartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf picOption_MouseDown
				.Cursor = Cursors.Hand
				.Visible = False
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionStanchionKit)
			picOptionStanchionKit(lCounter) = _picOptionStanchionKit

			_hutchShelf = New HutchShelf
			With _hutchShelf
				.Name = "HutchShelf" + lCounter.ToString()
				.Parent = Me
				.Location = origin
				.Index = lCounter
				.Visible = False
				' Each hutch shelf starts with Placed set to False.
				.Placed = False
				' Hutch shelves get only move, hover and leave handlers: no MouseDown and no
				' context menu.
				AddHandler .MouseMove, AddressOf cHutchshelf_MouseMove
				AddHandler .MouseHover, AddressOf cHutchshelf_MouseHover
				AddHandler .MouseLeave, AddressOf cHutchShelf_MouseLeave
			End With
			Me.Controls.Add(_hutchShelf)
			mDeclare.cHutchShelf(lCounter) = _hutchShelf

			_lblHutchShelfPartnumber = New System.Windows.Forms.Label
			With _lblHutchShelfPartnumber
				.Name = hutchshelf1PNCaption + lCounter.ToString()
				.Parent = pnlRoom
				.Location = origin
				.Text = hutchshelf1PNCaption
				.Tag = CStr(lCounter)
				.AutoSize = True

				AddHandler .MouseMove, AddressOf lblHutchshelfPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblHutchshelfPartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblHutchshelfPartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf lblPartnumber_MouseDown
				' The hutch label and its option picture share one VisibleChanged handler, as the
				' overhead pair does.
				AddHandler .VisibleChanged, AddressOf lblHutchshelfPartnumber_VisibleChanged

				.Font = objLabelCaption
				.ForeColor = lForeColor
				.BackColor = lContainerBackColor
				.Visible = False
				.Cursor = Cursors.Hand
				.BringToFront()
			End With
			Me.Controls.Add(_lblHutchShelfPartnumber)
			lblHutchShelfPartNumber(lCounter) = _lblHutchShelfPartnumber

			_picOptionHutchShelf = New PictureBox
			With _picOptionHutchShelf
				' The hutch option picture takes the floor label's background, matching its label
				' rather than the Transparent stanchion picture.
				.Name = hutchShelfOption1 + lCounter.ToString()
				.BackColor = lContainerBackColor
				.Parent = pnlRoom
				.Location = origin
				.Size = pnlSize
				.Tag = CStr(lCounter)
				AddHandler .MouseMove, AddressOf lblHutchshelfPartnumber_MouseMove
				AddHandler .MouseHover, AddressOf lblHutchshelfPartnumber_MouseHover

				AddHandler .MouseLeave, AddressOf lblHutchshelfPartnumber_MouseLeave
				AddHandler .MouseDown, AddressOf picOption_MouseDown
				AddHandler .VisibleChanged, AddressOf lblHutchshelfPartnumber_VisibleChanged
				.Image = My.Resources.Resources.Complete
				.SizeMode = PictureBoxSizeMode.StretchImage
				.Visible = False
				.Cursor = Cursors.Hand
				.BringToFront()
			End With
			Me.Controls.Add(_picOptionHutchShelf)
			picOptionHutchshelf(lCounter) = _picOptionHutchShelf
		Next lCounter

	End Sub

End Class
