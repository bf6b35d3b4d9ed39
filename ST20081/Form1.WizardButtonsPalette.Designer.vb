Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeWizardButtonsAndPalette()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'helptext
        '
        Me.helptext.Multiline = True
        Me.helptext.Name = "helptext"
        Me.helptext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.helptext.Size = New System.Drawing.Size(483, 77)
        Me.helptext.TabIndex = 0
        Me.helptext.Text = "Simply Track help"
        '
        'btnsavetrans
        '
        Me.btnsavetrans.Location = New System.Drawing.Point(53, 47)
        Me.btnsavetrans.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnsavetrans.Name = "btnsavetrans"
        Me.btnsavetrans.Size = New System.Drawing.Size(124, 29)
        Me.btnsavetrans.TabIndex = 3
        Me.btnsavetrans.Text = "Save Trades"
        Me.btnsavetrans.Values.ExtraText = ""
        Me.btnsavetrans.Values.Image = Nothing
        Me.btnsavetrans.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnsavetrans.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnsavetrans.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnsavetrans.Values.Text = "Save Trades"
        Me.btnsavetrans.Visible = False
        '
        'btnnext
        '
        Me.btnnext.Location = New System.Drawing.Point(118, 16)
        Me.btnnext.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnnext.Name = "btnnext"
        Me.btnnext.Size = New System.Drawing.Size(84, 31)
        Me.btnnext.TabIndex = 0
        Me.btnnext.Text = "Next"
        Me.btnnext.Values.ExtraText = ""
        Me.btnnext.Values.Image = CType(resources.GetObject("btnnext.Values.Image"), System.Drawing.Image)
        Me.btnnext.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnnext.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnnext.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnnext.Values.Text = "Next"
        Me.btnnext.Visible = False
        '
        'btnprev
        '
        Me.btnprev.Location = New System.Drawing.Point(13, 16)
        Me.btnprev.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnprev.Name = "btnprev"
        Me.btnprev.Size = New System.Drawing.Size(80, 31)
        Me.btnprev.TabIndex = 1
        Me.btnprev.Text = "Previous"
        Me.btnprev.Values.ExtraText = ""
        Me.btnprev.Values.Image = CType(resources.GetObject("btnprev.Values.Image"), System.Drawing.Image)
        Me.btnprev.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnprev.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnprev.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnprev.Values.Text = "Previous"
        Me.btnprev.Visible = False
        '
        'pButton
        '
        Me.pButton.Location = New System.Drawing.Point(53, 2)
        Me.pButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pButton.Name = "pButton"
        Me.pButton.Size = New System.Drawing.Size(121, 39)
        Me.pButton.TabIndex = 2
        Me.pButton.Text = "Process Trades->"
        Me.pButton.Values.ExtraText = ""
        Me.pButton.Values.Image = CType(resources.GetObject("pButton.Values.Image"), System.Drawing.Image)
        Me.pButton.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.pButton.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.pButton.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.pButton.Values.Text = "Process Trades->"
        Me.pButton.Visible = False
        '
        'KryptonPalettecust2
        '
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.BackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.DataCell.Border.Color1 = System.Drawing.Color.SkyBlue
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.DataCell.Border.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.DataCell.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.None), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.DataCell.Border.Rounding = 0
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.DataCell.Border.Width = 0
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.HeaderColumn.Back.Color1 = System.Drawing.Color.Lavender
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.Color1 = System.Drawing.Color.Blue
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.Color2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.ColorStyle = CType(9, ComponentFactory.Krypton.Toolkit.PaletteColorStyle)
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                                                                                  Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                                                                                  Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.Rounding = 0
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateCommon.HeaderColumn.Border.Width = 0
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateSelected.DataCell.Back.Color1 = System.Drawing.Color.LightSteelBlue
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateSelected.DataCell.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Solid
        Me.KryptonPalettecust2.GridStyles.GridCommon.StateSelected.DataCell.Content.Color1 = System.Drawing.Color.White
        Me.KryptonPalettecust2.GridStyles.GridCustom1.StateCommon.BackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPalettecust2.GridStyles.GridList.StateCommon.BackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPalettecust2.GridStyles.GridSheet.StateCommon.BackStyle = CType(35, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StatePressed.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StatePressed.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StatePressed.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StatePressed.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StatePressed.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppButton.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuDocs.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuDocs.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuDocs.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuDocs.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuDocs.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuDocsEntry.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuDocsTitle.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuInner.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuInner.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuInner.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuInner.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuInner.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuOuter.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuOuter.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuOuter.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuOuter.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonAppMenuOuter.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBack.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBack.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBack.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBack.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBack.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBorder.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBorder.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBorder.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBorder.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGalleryBorder.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.DisabledDark = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.DisabledLight = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.GroupDialogDark = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.GroupDialogLight = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.GroupSeparatorDark = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.GroupSeparatorLight = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.MinimizeBarDarkColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.MinimizeBarLightColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.QATButtonDarkColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.QATButtonLightColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.TabSeparatorColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGeneral.TabSeparatorContextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupArea.StateContextCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupButtonText.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupButtonText.StateDisabled.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupButtonText.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCheckBoxText.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCheckBoxText.StateDisabled.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCheckBoxText.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBack.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedBorder.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBack.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedFrameBorder.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedText.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedText.StateContextNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedText.StateContextTracking.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedText.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupCollapsedText.StateTracking.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupLabelText.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupLabelText.StateDisabled.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupLabelText.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalBorder.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateContextTracking.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupNormalTitle.StateTracking.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupRadioButtonText.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupRadioButtonText.StateDisabled.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonGroupRadioButtonText.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATFullbar.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATFullbar.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATFullbar.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATFullbar.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATFullbar.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateActive.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateActive.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateActive.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateActive.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateActive.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateInactive.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateInactive.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateInactive.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateInactive.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATMinibar.StateInactive.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATOverflow.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATOverflow.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATOverflow.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATOverflow.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonQATOverflow.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.OverrideFocus.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.OverrideFocus.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.OverrideFocus.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.OverrideFocus.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.OverrideFocus.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.OverrideFocus.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCheckedTracking.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCommon.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCommon.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCommon.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCommon.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCommon.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateCommon.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextCheckedTracking.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateContextTracking.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateNormal.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateNormal.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateNormal.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateNormal.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateNormal.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateNormal.TextColor = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateTracking.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateTracking.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateTracking.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateTracking.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateTracking.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPalettecust2.Ribbon.RibbonTab.StateTracking.TextColor = System.Drawing.Color.Empty
        '
        'KryptonSplitContainer2
        '
        Me.KryptonSplitContainer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.KryptonSplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.KryptonSplitContainer2.IsSplitterFixed = True
        Me.KryptonSplitContainer2.Location = New System.Drawing.Point(0, 49)
        Me.KryptonSplitContainer2.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.KryptonSplitContainer2.Name = "KryptonSplitContainer2"
        Me.KryptonSplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'KryptonSplitContainer2.Panel1
        '
        Me.KryptonSplitContainer2.Panel1.AllowDrop = True
        CType(Me.KryptonSplitContainer2.Panel1, ComponentFactory.Krypton.Toolkit.KryptonPanel).PanelBackStyle = CType(45, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonSplitContainer2.Panel1Collapsed = True
        Me.KryptonSplitContainer2.Panel1MinSize = 10
        '
        'KryptonSplitContainer2.Panel2
        '
        Me.KryptonSplitContainer2.Panel2.Controls.Add(Me.KryptonSplitContainer1)
        Me.KryptonSplitContainer2.Size = New System.Drawing.Size(1020, 517)
        Me.KryptonSplitContainer2.SplitterDistance = 344
        Me.KryptonSplitContainer2.TabIndex = 5
        '
        'KryptonContextMenu1
        '
        Me.KryptonContextMenu1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.Copy, Me.Paste})
        Me.KryptonContextMenu1.Tag = Nothing
        '
        'Copy
        '
        Me.Copy.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1})
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.ImageTransparentColor = System.Drawing.Color.Empty
        Me.KryptonContextMenuItem1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuCheckButton1, Me.KryptonContextMenuRadioButton1, Me.KryptonContextMenuLinkLabel1, Me.KryptonContextMenuLinkLabel2})
        Me.KryptonContextMenuItem1.Text = "Menu Item"
        '
        'KryptonContextMenuCheckButton1
        '
        Me.KryptonContextMenuCheckButton1.ImageTransparentColor = System.Drawing.Color.Empty
        Me.KryptonContextMenuCheckButton1.Text = "CheckButton"
        '
        'KryptonContextMenuRadioButton1
        '
        Me.KryptonContextMenuRadioButton1.ExtraText = ""
        Me.KryptonContextMenuRadioButton1.ImageTransparentColor = System.Drawing.Color.Empty
        '
        'KryptonContextMenuLinkLabel1
        '
        Me.KryptonContextMenuLinkLabel1.ExtraText = ""
        Me.KryptonContextMenuLinkLabel1.ImageTransparentColor = System.Drawing.Color.Empty
        '
        'KryptonContextMenuLinkLabel2
        '
        Me.KryptonContextMenuLinkLabel2.ExtraText = ""
        Me.KryptonContextMenuLinkLabel2.ImageTransparentColor = System.Drawing.Color.Empty
        '
        'KryptonPage8
        '
        Me.KryptonPage8.MinimumSize = New System.Drawing.Size(50, 50)
        Me.KryptonPage8.Name = "KryptonPage8"
        Me.KryptonPage8.OverrideFocus.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage8.OverrideFocus.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage8.OverrideFocus.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage8.OverrideFocus.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage8.OverrideFocus.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage8.OverrideFocus.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage8.Size = New System.Drawing.Size(220, 50)
        Me.KryptonPage8.StateCommon.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateCommon.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateCommon.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateCommon.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateCommon.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateCommon.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage8.StateDisabled.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateDisabled.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateDisabled.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateDisabled.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateDisabled.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateDisabled.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage8.StateNormal.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateNormal.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateNormal.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateNormal.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateNormal.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateNormal.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage8.StatePressed.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage8.StatePressed.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage8.StatePressed.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage8.StatePressed.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage8.StatePressed.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage8.StatePressed.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage8.StateSelected.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateSelected.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateSelected.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateSelected.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateSelected.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateSelected.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage8.StateTracking.RibbonTab.TabDraw.BackColor1 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateTracking.RibbonTab.TabDraw.BackColor2 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateTracking.RibbonTab.TabDraw.BackColor3 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateTracking.RibbonTab.TabDraw.BackColor4 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateTracking.RibbonTab.TabDraw.BackColor5 = System.Drawing.Color.Empty
        Me.KryptonPage8.StateTracking.RibbonTab.TabDraw.TextColor = System.Drawing.Color.Empty
        Me.KryptonPage8.Text = ""
        Me.KryptonPage8.ToolTipTitle = "Page ToolTip"
        Me.KryptonPage8.UniqueName = "AE59FF32F0B243B2AE59FF32F0B243B2"
        '
        'KryptonTextBox5
        '
        Me.KryptonTextBox5.Location = New System.Drawing.Point(361, 123)
        Me.KryptonTextBox5.Name = "KryptonTextBox5"
        Me.KryptonTextBox5.Size = New System.Drawing.Size(100, 17)
        Me.KryptonTextBox5.TabIndex = 5
        Me.KryptonTextBox5.Text = "KryptonTextBox4"
        '
        'KryptonTextBox6
        '
        Me.KryptonTextBox6.Location = New System.Drawing.Point(361, 79)
        Me.KryptonTextBox6.Name = "KryptonTextBox6"
        Me.KryptonTextBox6.Size = New System.Drawing.Size(100, 17)
        Me.KryptonTextBox6.TabIndex = 4
        Me.KryptonTextBox6.Text = "KryptonTextBox3"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(110, 224)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(157, 16)
        Me.KryptonLabel9.TabIndex = 3
        Me.KryptonLabel9.Text = "Online Broker Account Login:"
        Me.KryptonLabel9.Values.ExtraText = ""
        Me.KryptonLabel9.Values.Image = Nothing
        Me.KryptonLabel9.Values.Text = "Online Broker Account Login:"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(105, 172)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(83, 16)
        Me.KryptonLabel10.TabIndex = 2
        Me.KryptonLabel10.Text = "Online Broker:"
        Me.KryptonLabel10.Values.ExtraText = ""
        Me.KryptonLabel10.Values.Image = Nothing
        Me.KryptonLabel10.Values.Text = "Online Broker:"
    End Sub

End Class
