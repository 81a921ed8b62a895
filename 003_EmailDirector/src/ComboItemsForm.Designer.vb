Partial Class ComboItemsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComboItemsForm))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.pnlGradientBackground = New DevComponents.DotNetBar.PanelEx()
        Me.btnClear = New DevComponents.DotNetBar.ButtonX()
        Me.InputTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSearchString = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtMiddleName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtInitials = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.txtPOP3Account = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.txtSMTPAccount = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.txtMobilePhone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.txtHomePhone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.txtBusinessPhone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.txtPersonalWebPage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.txtBusinessHomePage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.txtYomiCompany = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblYomiCompany = New DevComponents.DotNetBar.LabelX()
        Me.txtYomiLastName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.drpItem2_2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Item179 = New DevComponents.Editors.ComboItem()
        Me.Item180 = New DevComponents.Editors.ComboItem()
        Me.Item181 = New DevComponents.Editors.ComboItem()
        Me.Item182 = New DevComponents.Editors.ComboItem()
        Me.Item183 = New DevComponents.Editors.ComboItem()
        Me.Item184 = New DevComponents.Editors.ComboItem()
        Me.Item185 = New DevComponents.Editors.ComboItem()
        Me.Item186 = New DevComponents.Editors.ComboItem()
        Me.Item187 = New DevComponents.Editors.ComboItem()
        Me.Item188 = New DevComponents.Editors.ComboItem()
        Me.Item189 = New DevComponents.Editors.ComboItem()
        Me.Item190 = New DevComponents.Editors.ComboItem()
        Me.Item191 = New DevComponents.Editors.ComboItem()
        Me.Item192 = New DevComponents.Editors.ComboItem()
        Me.Item193 = New DevComponents.Editors.ComboItem()
        Me.Item194 = New DevComponents.Editors.ComboItem()
        Me.Item195 = New DevComponents.Editors.ComboItem()
        Me.Item196 = New DevComponents.Editors.ComboItem()
        Me.Item197 = New DevComponents.Editors.ComboItem()
        Me.Item198 = New DevComponents.Editors.ComboItem()
        Me.Item199 = New DevComponents.Editors.ComboItem()
        Me.Item200 = New DevComponents.Editors.ComboItem()
        Me.Item201 = New DevComponents.Editors.ComboItem()
        Me.Item202 = New DevComponents.Editors.ComboItem()
        Me.Item203 = New DevComponents.Editors.ComboItem()
        Me.Item204 = New DevComponents.Editors.ComboItem()
        Me.Item205 = New DevComponents.Editors.ComboItem()
        Me.Item206 = New DevComponents.Editors.ComboItem()
        Me.Item207 = New DevComponents.Editors.ComboItem()
        Me.Item208 = New DevComponents.Editors.ComboItem()
        Me.Item209 = New DevComponents.Editors.ComboItem()
        Me.Item210 = New DevComponents.Editors.ComboItem()
        Me.Item211 = New DevComponents.Editors.ComboItem()
        Me.Item212 = New DevComponents.Editors.ComboItem()
        Me.Item213 = New DevComponents.Editors.ComboItem()
        Me.Item214 = New DevComponents.Editors.ComboItem()
        Me.Item215 = New DevComponents.Editors.ComboItem()
        Me.Item216 = New DevComponents.Editors.ComboItem()
        Me.Item217 = New DevComponents.Editors.ComboItem()
        Me.Item218 = New DevComponents.Editors.ComboItem()
        Me.Item219 = New DevComponents.Editors.ComboItem()
        Me.Item220 = New DevComponents.Editors.ComboItem()
        Me.Item221 = New DevComponents.Editors.ComboItem()
        Me.Item222 = New DevComponents.Editors.ComboItem()
        Me.Item223 = New DevComponents.Editors.ComboItem()
        Me.Item224 = New DevComponents.Editors.ComboItem()
        Me.Item225 = New DevComponents.Editors.ComboItem()
        Me.Item226 = New DevComponents.Editors.ComboItem()
        Me.Item227 = New DevComponents.Editors.ComboItem()
        Me.Item228 = New DevComponents.Editors.ComboItem()
        Me.Item229 = New DevComponents.Editors.ComboItem()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.drpItem2_1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Item372 = New DevComponents.Editors.ComboItem()
        Me.Item373 = New DevComponents.Editors.ComboItem()
        Me.Item374 = New DevComponents.Editors.ComboItem()
        Me.Item375 = New DevComponents.Editors.ComboItem()
        Me.Item376 = New DevComponents.Editors.ComboItem()
        Me.Item377 = New DevComponents.Editors.ComboItem()
        Me.Item378 = New DevComponents.Editors.ComboItem()
        Me.Item379 = New DevComponents.Editors.ComboItem()
        Me.Item380 = New DevComponents.Editors.ComboItem()
        Me.Item381 = New DevComponents.Editors.ComboItem()
        Me.Item382 = New DevComponents.Editors.ComboItem()
        Me.Item383 = New DevComponents.Editors.ComboItem()
        Me.Item384 = New DevComponents.Editors.ComboItem()
        Me.Item385 = New DevComponents.Editors.ComboItem()
        Me.Item386 = New DevComponents.Editors.ComboItem()
        Me.Item387 = New DevComponents.Editors.ComboItem()
        Me.Item388 = New DevComponents.Editors.ComboItem()
        Me.Item389 = New DevComponents.Editors.ComboItem()
        Me.Item390 = New DevComponents.Editors.ComboItem()
        Me.Item391 = New DevComponents.Editors.ComboItem()
        Me.Item392 = New DevComponents.Editors.ComboItem()
        Me.Item393 = New DevComponents.Editors.ComboItem()
        Me.Item394 = New DevComponents.Editors.ComboItem()
        Me.Item395 = New DevComponents.Editors.ComboItem()
        Me.Item396 = New DevComponents.Editors.ComboItem()
        Me.Item397 = New DevComponents.Editors.ComboItem()
        Me.Item398 = New DevComponents.Editors.ComboItem()
        Me.Item399 = New DevComponents.Editors.ComboItem()
        Me.Item400 = New DevComponents.Editors.ComboItem()
        Me.Item401 = New DevComponents.Editors.ComboItem()
        Me.Item402 = New DevComponents.Editors.ComboItem()
        Me.Item403 = New DevComponents.Editors.ComboItem()
        Me.Item404 = New DevComponents.Editors.ComboItem()
        Me.Item405 = New DevComponents.Editors.ComboItem()
        Me.Item406 = New DevComponents.Editors.ComboItem()
        Me.Item407 = New DevComponents.Editors.ComboItem()
        Me.Item408 = New DevComponents.Editors.ComboItem()
        Me.Item409 = New DevComponents.Editors.ComboItem()
        Me.Item410 = New DevComponents.Editors.ComboItem()
        Me.Item411 = New DevComponents.Editors.ComboItem()
        Me.Item412 = New DevComponents.Editors.ComboItem()
        Me.Item413 = New DevComponents.Editors.ComboItem()
        Me.Item414 = New DevComponents.Editors.ComboItem()
        Me.Item415 = New DevComponents.Editors.ComboItem()
        Me.Item416 = New DevComponents.Editors.ComboItem()
        Me.Item417 = New DevComponents.Editors.ComboItem()
        Me.Item418 = New DevComponents.Editors.ComboItem()
        Me.Item419 = New DevComponents.Editors.ComboItem()
        Me.Item420 = New DevComponents.Editors.ComboItem()
        Me.Item421 = New DevComponents.Editors.ComboItem()
        Me.Item422 = New DevComponents.Editors.ComboItem()
        Me.Item423 = New DevComponents.Editors.ComboItem()
        Me.Item424 = New DevComponents.Editors.ComboItem()
        Me.Item425 = New DevComponents.Editors.ComboItem()
        Me.Item426 = New DevComponents.Editors.ComboItem()
        Me.Item427 = New DevComponents.Editors.ComboItem()
        Me.Item428 = New DevComponents.Editors.ComboItem()
        Me.Item429 = New DevComponents.Editors.ComboItem()
        Me.Item430 = New DevComponents.Editors.ComboItem()
        Me.Item431 = New DevComponents.Editors.ComboItem()
        Me.Item432 = New DevComponents.Editors.ComboItem()
        Me.Item433 = New DevComponents.Editors.ComboItem()
        Me.Item434 = New DevComponents.Editors.ComboItem()
        Me.Item435 = New DevComponents.Editors.ComboItem()
        Me.Item436 = New DevComponents.Editors.ComboItem()
        Me.Item437 = New DevComponents.Editors.ComboItem()
        Me.Item438 = New DevComponents.Editors.ComboItem()
        Me.Item439 = New DevComponents.Editors.ComboItem()
        Me.Item440 = New DevComponents.Editors.ComboItem()
        Me.Item441 = New DevComponents.Editors.ComboItem()
        Me.Item442 = New DevComponents.Editors.ComboItem()
        Me.Item443 = New DevComponents.Editors.ComboItem()
        Me.Item444 = New DevComponents.Editors.ComboItem()
        Me.Item445 = New DevComponents.Editors.ComboItem()
        Me.Item446 = New DevComponents.Editors.ComboItem()
        Me.Item447 = New DevComponents.Editors.ComboItem()
        Me.Item448 = New DevComponents.Editors.ComboItem()
        Me.Item449 = New DevComponents.Editors.ComboItem()
        Me.Item450 = New DevComponents.Editors.ComboItem()
        Me.Item451 = New DevComponents.Editors.ComboItem()
        Me.Item452 = New DevComponents.Editors.ComboItem()
        Me.Item453 = New DevComponents.Editors.ComboItem()
        Me.Item454 = New DevComponents.Editors.ComboItem()
        Me.Item455 = New DevComponents.Editors.ComboItem()
        Me.Item456 = New DevComponents.Editors.ComboItem()
        Me.Item457 = New DevComponents.Editors.ComboItem()
        Me.Item458 = New DevComponents.Editors.ComboItem()
        Me.Item459 = New DevComponents.Editors.ComboItem()
        Me.Item460 = New DevComponents.Editors.ComboItem()
        Me.Item461 = New DevComponents.Editors.ComboItem()
        Me.Item462 = New DevComponents.Editors.ComboItem()
        Me.Item463 = New DevComponents.Editors.ComboItem()
        Me.Item464 = New DevComponents.Editors.ComboItem()
        Me.Item465 = New DevComponents.Editors.ComboItem()
        Me.Item466 = New DevComponents.Editors.ComboItem()
        Me.Item467 = New DevComponents.Editors.ComboItem()
        Me.Item468 = New DevComponents.Editors.ComboItem()
        Me.Item469 = New DevComponents.Editors.ComboItem()
        Me.Item470 = New DevComponents.Editors.ComboItem()
        Me.Item471 = New DevComponents.Editors.ComboItem()
        Me.Item472 = New DevComponents.Editors.ComboItem()
        Me.Item473 = New DevComponents.Editors.ComboItem()
        Me.Item474 = New DevComponents.Editors.ComboItem()
        Me.Item475 = New DevComponents.Editors.ComboItem()
        Me.Item476 = New DevComponents.Editors.ComboItem()
        Me.Item477 = New DevComponents.Editors.ComboItem()
        Me.Item478 = New DevComponents.Editors.ComboItem()
        Me.Item479 = New DevComponents.Editors.ComboItem()
        Me.Item480 = New DevComponents.Editors.ComboItem()
        Me.Item481 = New DevComponents.Editors.ComboItem()
        Me.Item482 = New DevComponents.Editors.ComboItem()
        Me.Item483 = New DevComponents.Editors.ComboItem()
        Me.Item484 = New DevComponents.Editors.ComboItem()
        Me.Item485 = New DevComponents.Editors.ComboItem()
        Me.Item486 = New DevComponents.Editors.ComboItem()
        Me.Item487 = New DevComponents.Editors.ComboItem()
        Me.Item488 = New DevComponents.Editors.ComboItem()
        Me.Item489 = New DevComponents.Editors.ComboItem()
        Me.Item490 = New DevComponents.Editors.ComboItem()
        Me.Item491 = New DevComponents.Editors.ComboItem()
        Me.Item492 = New DevComponents.Editors.ComboItem()
        Me.Item493 = New DevComponents.Editors.ComboItem()
        Me.Item494 = New DevComponents.Editors.ComboItem()
        Me.Item495 = New DevComponents.Editors.ComboItem()
        Me.Item496 = New DevComponents.Editors.ComboItem()
        Me.Item497 = New DevComponents.Editors.ComboItem()
        Me.Item498 = New DevComponents.Editors.ComboItem()
        Me.Item499 = New DevComponents.Editors.ComboItem()
        Me.Item500 = New DevComponents.Editors.ComboItem()
        Me.Item501 = New DevComponents.Editors.ComboItem()
        Me.Item502 = New DevComponents.Editors.ComboItem()
        Me.Item503 = New DevComponents.Editors.ComboItem()
        Me.Item504 = New DevComponents.Editors.ComboItem()
        Me.Item505 = New DevComponents.Editors.ComboItem()
        Me.Item506 = New DevComponents.Editors.ComboItem()
        Me.Item507 = New DevComponents.Editors.ComboItem()
        Me.Item508 = New DevComponents.Editors.ComboItem()
        Me.Item509 = New DevComponents.Editors.ComboItem()
        Me.Item510 = New DevComponents.Editors.ComboItem()
        Me.Item511 = New DevComponents.Editors.ComboItem()
        Me.Item512 = New DevComponents.Editors.ComboItem()
        Me.Item513 = New DevComponents.Editors.ComboItem()
        Me.Item514 = New DevComponents.Editors.ComboItem()
        Me.Item515 = New DevComponents.Editors.ComboItem()
        Me.Item516 = New DevComponents.Editors.ComboItem()
        Me.Item517 = New DevComponents.Editors.ComboItem()
        Me.Item518 = New DevComponents.Editors.ComboItem()
        Me.Item519 = New DevComponents.Editors.ComboItem()
        Me.Item520 = New DevComponents.Editors.ComboItem()
        Me.Item521 = New DevComponents.Editors.ComboItem()
        Me.Item522 = New DevComponents.Editors.ComboItem()
        Me.Item523 = New DevComponents.Editors.ComboItem()
        Me.Item524 = New DevComponents.Editors.ComboItem()
        Me.Item525 = New DevComponents.Editors.ComboItem()
        Me.Item526 = New DevComponents.Editors.ComboItem()
        Me.Item527 = New DevComponents.Editors.ComboItem()
        Me.Item528 = New DevComponents.Editors.ComboItem()
        Me.Item529 = New DevComponents.Editors.ComboItem()
        Me.Item530 = New DevComponents.Editors.ComboItem()
        Me.Item531 = New DevComponents.Editors.ComboItem()
        Me.Item532 = New DevComponents.Editors.ComboItem()
        Me.Item533 = New DevComponents.Editors.ComboItem()
        Me.Item534 = New DevComponents.Editors.ComboItem()
        Me.Item535 = New DevComponents.Editors.ComboItem()
        Me.Item536 = New DevComponents.Editors.ComboItem()
        Me.Item537 = New DevComponents.Editors.ComboItem()
        Me.Item538 = New DevComponents.Editors.ComboItem()
        Me.Item539 = New DevComponents.Editors.ComboItem()
        Me.Item540 = New DevComponents.Editors.ComboItem()
        Me.Item541 = New DevComponents.Editors.ComboItem()
        Me.Item542 = New DevComponents.Editors.ComboItem()
        Me.Item543 = New DevComponents.Editors.ComboItem()
        Me.Item544 = New DevComponents.Editors.ComboItem()
        Me.Item545 = New DevComponents.Editors.ComboItem()
        Me.Item546 = New DevComponents.Editors.ComboItem()
        Me.Item547 = New DevComponents.Editors.ComboItem()
        Me.Item548 = New DevComponents.Editors.ComboItem()
        Me.Item549 = New DevComponents.Editors.ComboItem()
        Me.Item550 = New DevComponents.Editors.ComboItem()
        Me.Item551 = New DevComponents.Editors.ComboItem()
        Me.Item552 = New DevComponents.Editors.ComboItem()
        Me.Item553 = New DevComponents.Editors.ComboItem()
        Me.Item554 = New DevComponents.Editors.ComboItem()
        Me.Item555 = New DevComponents.Editors.ComboItem()
        Me.Item556 = New DevComponents.Editors.ComboItem()
        Me.Item557 = New DevComponents.Editors.ComboItem()
        Me.Item558 = New DevComponents.Editors.ComboItem()
        Me.Item559 = New DevComponents.Editors.ComboItem()
        Me.Item560 = New DevComponents.Editors.ComboItem()
        Me.Item561 = New DevComponents.Editors.ComboItem()
        Me.Item562 = New DevComponents.Editors.ComboItem()
        Me.Item563 = New DevComponents.Editors.ComboItem()
        Me.Item564 = New DevComponents.Editors.ComboItem()
        Me.Item565 = New DevComponents.Editors.ComboItem()
        Me.Item566 = New DevComponents.Editors.ComboItem()
        Me.Item567 = New DevComponents.Editors.ComboItem()
        Me.Item568 = New DevComponents.Editors.ComboItem()
        Me.Item569 = New DevComponents.Editors.ComboItem()
        Me.Item570 = New DevComponents.Editors.ComboItem()
        Me.Item571 = New DevComponents.Editors.ComboItem()
        Me.Item572 = New DevComponents.Editors.ComboItem()
        Me.Item573 = New DevComponents.Editors.ComboItem()
        Me.Item574 = New DevComponents.Editors.ComboItem()
        Me.Item575 = New DevComponents.Editors.ComboItem()
        Me.Item576 = New DevComponents.Editors.ComboItem()
        Me.Item577 = New DevComponents.Editors.ComboItem()
        Me.Item578 = New DevComponents.Editors.ComboItem()
        Me.Item579 = New DevComponents.Editors.ComboItem()
        Me.Item580 = New DevComponents.Editors.ComboItem()
        Me.Item581 = New DevComponents.Editors.ComboItem()
        Me.Item582 = New DevComponents.Editors.ComboItem()
        Me.Item583 = New DevComponents.Editors.ComboItem()
        Me.Item584 = New DevComponents.Editors.ComboItem()
        Me.Item585 = New DevComponents.Editors.ComboItem()
        Me.Item586 = New DevComponents.Editors.ComboItem()
        Me.Item587 = New DevComponents.Editors.ComboItem()
        Me.Item588 = New DevComponents.Editors.ComboItem()
        Me.Item589 = New DevComponents.Editors.ComboItem()
        Me.Item590 = New DevComponents.Editors.ComboItem()
        Me.Item591 = New DevComponents.Editors.ComboItem()
        Me.Item592 = New DevComponents.Editors.ComboItem()
        Me.Item593 = New DevComponents.Editors.ComboItem()
        Me.Item594 = New DevComponents.Editors.ComboItem()
        Me.Item595 = New DevComponents.Editors.ComboItem()
        Me.Item596 = New DevComponents.Editors.ComboItem()
        Me.Item597 = New DevComponents.Editors.ComboItem()
        Me.Item598 = New DevComponents.Editors.ComboItem()
        Me.Item599 = New DevComponents.Editors.ComboItem()
        Me.Item600 = New DevComponents.Editors.ComboItem()
        Me.Item601 = New DevComponents.Editors.ComboItem()
        Me.Item602 = New DevComponents.Editors.ComboItem()
        Me.Item603 = New DevComponents.Editors.ComboItem()
        Me.Item604 = New DevComponents.Editors.ComboItem()
        Me.Item605 = New DevComponents.Editors.ComboItem()
        Me.Item606 = New DevComponents.Editors.ComboItem()
        Me.Item607 = New DevComponents.Editors.ComboItem()
        Me.Item608 = New DevComponents.Editors.ComboItem()
        Me.Item609 = New DevComponents.Editors.ComboItem()
        Me.Item610 = New DevComponents.Editors.ComboItem()
        Me.Item611 = New DevComponents.Editors.ComboItem()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.txtDepartment = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.txtJobTitle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.drpType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Item_POP3 = New DevComponents.Editors.ComboItem()
        Me.Item_SMTP = New DevComponents.Editors.ComboItem()
        Me.Item_Others = New DevComponents.Editors.ComboItem()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnOK = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1.SuspendLayout()
        Me.pnlGradientBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.pnlGradientBackground)
        Me.GroupPanel1.Controls.Add(Me.txtSearchString)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.txtMiddleName)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.txtInitials)
        Me.GroupPanel1.Controls.Add(Me.LabelX28)
        Me.GroupPanel1.Controls.Add(Me.txtPOP3Account)
        Me.GroupPanel1.Controls.Add(Me.LabelX29)
        Me.GroupPanel1.Controls.Add(Me.txtSMTPAccount)
        Me.GroupPanel1.Controls.Add(Me.LabelX30)
        Me.GroupPanel1.Controls.Add(Me.txtMobilePhone)
        Me.GroupPanel1.Controls.Add(Me.LabelX31)
        Me.GroupPanel1.Controls.Add(Me.txtHomePhone)
        Me.GroupPanel1.Controls.Add(Me.LabelX32)
        Me.GroupPanel1.Controls.Add(Me.txtBusinessPhone)
        Me.GroupPanel1.Controls.Add(Me.LabelX33)
        Me.GroupPanel1.Controls.Add(Me.txtPersonalWebPage)
        Me.GroupPanel1.Controls.Add(Me.LabelX34)
        Me.GroupPanel1.Controls.Add(Me.txtBusinessHomePage)
        Me.GroupPanel1.Controls.Add(Me.LabelX35)
        Me.GroupPanel1.Controls.Add(Me.txtYomiCompany)
        Me.GroupPanel1.Controls.Add(Me.lblYomiCompany)
        Me.GroupPanel1.Controls.Add(Me.txtYomiLastName)
        Me.GroupPanel1.Controls.Add(Me.LabelX36)
        Me.GroupPanel1.Controls.Add(Me.drpItem2_2)
        Me.GroupPanel1.Controls.Add(Me.LabelX27)
        Me.GroupPanel1.Controls.Add(Me.drpItem2_1)
        Me.GroupPanel1.Controls.Add(Me.LabelX26)
        Me.GroupPanel1.Controls.Add(Me.txtDepartment)
        Me.GroupPanel1.Controls.Add(Me.LabelX25)
        Me.GroupPanel1.Controls.Add(Me.txtJobTitle)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.drpType)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(16, 12)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(468, 746)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackColor2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackColor
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 0
        '
        'pnlGradientBackground
        '
        Me.pnlGradientBackground.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlGradientBackground.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlGradientBackground.Controls.Add(Me.btnClear)
        Me.pnlGradientBackground.Controls.Add(Me.InputTextBox)
        Me.pnlGradientBackground.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlGradientBackground.Location = New System.Drawing.Point(73, 14)
        Me.pnlGradientBackground.Name = "pnlGradientBackground"
        Me.pnlGradientBackground.Size = New System.Drawing.Size(384, 31)
        Me.pnlGradientBackground.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlGradientBackground.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackColor
        Me.pnlGradientBackground.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackColor2
        Me.pnlGradientBackground.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlGradientBackground.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlGradientBackground.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlGradientBackground.Style.GradientAngle = 90
        Me.pnlGradientBackground.TabIndex = 2
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClear.AutoExpandOnClick = True
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClear.FocusCuesEnabled = False
        Me.btnClear.Location = New System.Drawing.Point(359, 3)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnClear.Size = New System.Drawing.Size(23, 25)
        Me.btnClear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClear.Symbol = ""
        Me.btnClear.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnClear.SymbolSize = 10.0!
        Me.btnClear.TabIndex = 4
        '
        'InputTextBox
        '
        '
        '
        '
        Me.InputTextBox.Border.BorderRightWidth = -1
        Me.InputTextBox.Border.Class = ""
        Me.InputTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.InputTextBox.Location = New System.Drawing.Point(0, 0)
        Me.InputTextBox.MaxLength = 255
        Me.InputTextBox.MinimumSize = New System.Drawing.Size(0, 31)
        Me.InputTextBox.Name = "txtFirstName"
        Me.InputTextBox.Size = New System.Drawing.Size(358, 31)
        Me.InputTextBox.TabIndex = 3
        '
        'txtSearchString
        '
        '
        '
        '
        Me.txtSearchString.Border.Class = ""
        Me.txtSearchString.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearchString.Location = New System.Drawing.Point(107, 698)
        Me.txtSearchString.MaxLength = 64
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(351, 26)
        Me.txtSearchString.TabIndex = 38
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(8, 703)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(73, 21)
        Me.LabelX3.TabIndex = 37
        Me.LabelX3.Text = "Search String"
        '
        'txtMiddleName
        '
        '
        '
        '
        Me.txtMiddleName.Border.Class = ""
        Me.txtMiddleName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMiddleName.Location = New System.Drawing.Point(107, 658)
        Me.txtMiddleName.MaxLength = 64
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(351, 26)
        Me.txtMiddleName.TabIndex = 36
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(8, 663)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(87, 21)
        Me.LabelX4.TabIndex = 35
        Me.LabelX4.Text = "Middle name:"
        '
        'txtInitials
        '
        '
        '
        '
        Me.txtInitials.Border.Class = ""
        Me.txtInitials.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtInitials.Location = New System.Drawing.Point(107, 618)
        Me.txtInitials.MaxLength = 64
        Me.txtInitials.Name = "txtInitials"
        Me.txtInitials.Size = New System.Drawing.Size(351, 26)
        Me.txtInitials.TabIndex = 34
        '
        'LabelX28
        '
        Me.LabelX28.AutoSize = True
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(8, 623)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(81, 21)
        Me.LabelX28.TabIndex = 33
        Me.LabelX28.Text = "Initials:"
        '
        'txtPOP3Account
        '
        '
        '
        '
        Me.txtPOP3Account.Border.Class = ""
        Me.txtPOP3Account.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPOP3Account.Location = New System.Drawing.Point(107, 578)
        Me.txtPOP3Account.MaxLength = 64
        Me.txtPOP3Account.Name = "txtPOP3Account"
        Me.txtPOP3Account.Size = New System.Drawing.Size(351, 26)
        Me.txtPOP3Account.TabIndex = 32
        '
        'LabelX29
        '
        Me.LabelX29.AutoSize = True
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(8, 583)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(67, 21)
        Me.LabelX29.TabIndex = 31
        Me.LabelX29.Text = "POP3 Acct:"
        '
        'txtSMTPAccount
        '
        '
        '
        '
        Me.txtSMTPAccount.Border.Class = ""
        Me.txtSMTPAccount.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSMTPAccount.Location = New System.Drawing.Point(107, 538)
        Me.txtSMTPAccount.MaxLength = 64
        Me.txtSMTPAccount.Name = "txtSMTPAccount"
        Me.txtSMTPAccount.Size = New System.Drawing.Size(351, 26)
        Me.txtSMTPAccount.TabIndex = 30
        '
        'LabelX30
        '
        Me.LabelX30.AutoSize = True
        Me.LabelX30.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Location = New System.Drawing.Point(8, 543)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(63, 21)
        Me.LabelX30.TabIndex = 29
        Me.LabelX30.Text = "SMTP Acct:"
        '
        'txtMobilePhone
        '
        '
        '
        '
        Me.txtMobilePhone.Border.Class = ""
        Me.txtMobilePhone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMobilePhone.Location = New System.Drawing.Point(107, 498)
        Me.txtMobilePhone.MaxLength = 64
        Me.txtMobilePhone.Name = "txtMobilePhone"
        Me.txtMobilePhone.Size = New System.Drawing.Size(351, 26)
        Me.txtMobilePhone.TabIndex = 28
        '
        'LabelX31
        '
        Me.LabelX31.AutoSize = True
        Me.LabelX31.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Location = New System.Drawing.Point(8, 503)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(71, 21)
        Me.LabelX31.TabIndex = 27
        Me.LabelX31.Text = "Mobile #:"
        '
        'txtHomePhone
        '
        '
        '
        '
        Me.txtHomePhone.Border.Class = ""
        Me.txtHomePhone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHomePhone.Location = New System.Drawing.Point(107, 458)
        Me.txtHomePhone.MaxLength = 64
        Me.txtHomePhone.Name = "txtHomePhone"
        Me.txtHomePhone.Size = New System.Drawing.Size(351, 26)
        Me.txtHomePhone.TabIndex = 26
        '
        'LabelX32
        '
        Me.LabelX32.AutoSize = True
        Me.LabelX32.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.Location = New System.Drawing.Point(8, 463)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(29, 21)
        Me.LabelX32.TabIndex = 25
        Me.LabelX32.Text = "TEL:"
        '
        'txtBusinessPhone
        '
        '
        '
        '
        Me.txtBusinessPhone.Border.Class = ""
        Me.txtBusinessPhone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBusinessPhone.Location = New System.Drawing.Point(107, 418)
        Me.txtBusinessPhone.MaxLength = 64
        Me.txtBusinessPhone.Name = "txtBusinessPhone"
        Me.txtBusinessPhone.Size = New System.Drawing.Size(351, 26)
        Me.txtBusinessPhone.TabIndex = 24
        '
        'LabelX33
        '
        Me.LabelX33.AutoSize = True
        Me.LabelX33.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(8, 423)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(49, 21)
        Me.LabelX33.TabIndex = 23
        Me.LabelX33.Text = "BUS TEL:"
        '
        'txtPersonalWebPage
        '
        '
        '
        '
        Me.txtPersonalWebPage.Border.Class = ""
        Me.txtPersonalWebPage.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPersonalWebPage.Location = New System.Drawing.Point(107, 378)
        Me.txtPersonalWebPage.MaxLength = 64
        Me.txtPersonalWebPage.Name = "txtPersonalWebPage"
        Me.txtPersonalWebPage.Size = New System.Drawing.Size(351, 26)
        Me.txtPersonalWebPage.TabIndex = 22
        '
        'LabelX34
        '
        Me.LabelX34.AutoSize = True
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.Location = New System.Drawing.Point(8, 383)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(70, 21)
        Me.LabelX34.TabIndex = 21
        Me.LabelX34.Text = "Home Page:"
        '
        'txtBusinessHomePage
        '
        '
        '
        '
        Me.txtBusinessHomePage.Border.Class = ""
        Me.txtBusinessHomePage.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBusinessHomePage.Location = New System.Drawing.Point(107, 338)
        Me.txtBusinessHomePage.MaxLength = 64
        Me.txtBusinessHomePage.Name = "txtBusinessHomePage"
        Me.txtBusinessHomePage.Size = New System.Drawing.Size(351, 26)
        Me.txtBusinessHomePage.TabIndex = 20
        '
        'LabelX35
        '
        Me.LabelX35.AutoSize = True
        Me.LabelX35.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX35.Location = New System.Drawing.Point(8, 343)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(74, 21)
        Me.LabelX35.TabIndex = 19
        Me.LabelX35.Text = "BUS page:"
        '
        'txtYomiCompany
        '
        '
        '
        '
        Me.txtYomiCompany.Border.Class = ""
        Me.txtYomiCompany.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYomiCompany.Location = New System.Drawing.Point(107, 298)
        Me.txtYomiCompany.MaxLength = 64
        Me.txtYomiCompany.Name = "txtYomiCompany"
        Me.txtYomiCompany.Size = New System.Drawing.Size(351, 26)
        Me.txtYomiCompany.TabIndex = 18
        '
        'lblYomiCompany
        '
        Me.lblYomiCompany.AutoSize = True
        Me.lblYomiCompany.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblYomiCompany.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYomiCompany.Location = New System.Drawing.Point(8, 303)
        Me.lblYomiCompany.Name = "lblYomiCompany"
        Me.lblYomiCompany.Size = New System.Drawing.Size(74, 21)
        Me.lblYomiCompany.TabIndex = 17
        Me.lblYomiCompany.Text = "Y_Company"
        '
        'txtYomiLastName
        '
        '
        '
        '
        Me.txtYomiLastName.Border.Class = ""
        Me.txtYomiLastName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYomiLastName.Location = New System.Drawing.Point(107, 258)
        Me.txtYomiLastName.MaxLength = 64
        Me.txtYomiLastName.Name = "txtYomiLastName"
        Me.txtYomiLastName.Size = New System.Drawing.Size(351, 26)
        Me.txtYomiLastName.TabIndex = 16
        '
        'LabelX36
        '
        Me.LabelX36.AutoSize = True
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.Location = New System.Drawing.Point(8, 263)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(30, 21)
        Me.LabelX36.TabIndex = 15
        Me.LabelX36.Text = "Y_LN"
        '
        'drpItem2_2
        '
        Me.drpItem2_2.DisplayMember = "Text"
        Me.drpItem2_2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.drpItem2_2.FocusCuesEnabled = False
        Me.drpItem2_2.Items.AddRange(New Object() {Me.Item179, Me.Item180, Me.Item181, Me.Item182, Me.Item183, Me.Item184, Me.Item185, Me.Item186, Me.Item187, Me.Item188, Me.Item189, Me.Item190, Me.Item191, Me.Item192, Me.Item193, Me.Item194, Me.Item195, Me.Item196, Me.Item197, Me.Item198, Me.Item199, Me.Item200, Me.Item201, Me.Item202, Me.Item203, Me.Item204, Me.Item205, Me.Item206, Me.Item207, Me.Item208, Me.Item209, Me.Item210, Me.Item211, Me.Item212, Me.Item213, Me.Item214, Me.Item215, Me.Item216, Me.Item217, Me.Item218, Me.Item219, Me.Item220, Me.Item221, Me.Item222, Me.Item223, Me.Item224, Me.Item225, Me.Item226, Me.Item227, Me.Item228, Me.Item229})
        Me.drpItem2_2.Location = New System.Drawing.Point(107, 217)
        Me.drpItem2_2.MaxLength = 64
        Me.drpItem2_2.Name = "drpItem2_2"
        Me.drpItem2_2.Size = New System.Drawing.Size(349, 27)
        Me.drpItem2_2.TabIndex = 14
        '
        'Item179
        '
        Me.Item179.Image = CType(resources.GetObject("Item179.Image"), System.Drawing.Image)
        Me.Item179.Text = ""
        '
        'Item180
        '
        Me.Item180.Image = CType(resources.GetObject("Item180.Image"), System.Drawing.Image)
        Me.Item180.Text = ""
        '
        'Item181
        '
        Me.Item181.Image = CType(resources.GetObject("Item181.Image"), System.Drawing.Image)
        Me.Item181.Text = ""
        '
        'Item182
        '
        Me.Item182.Image = CType(resources.GetObject("Item182.Image"), System.Drawing.Image)
        Me.Item182.Text = ""
        '
        'Item183
        '
        Me.Item183.Image = CType(resources.GetObject("Item183.Image"), System.Drawing.Image)
        Me.Item183.Text = ""
        '
        'Item184
        '
        Me.Item184.Image = CType(resources.GetObject("Item184.Image"), System.Drawing.Image)
        Me.Item184.Text = ""
        '
        'Item185
        '
        Me.Item185.Image = CType(resources.GetObject("Item185.Image"), System.Drawing.Image)
        Me.Item185.Text = ""
        '
        'Item186
        '
        Me.Item186.Image = CType(resources.GetObject("Item186.Image"), System.Drawing.Image)
        Me.Item186.Text = ""
        '
        'Item187
        '
        Me.Item187.Image = CType(resources.GetObject("Item187.Image"), System.Drawing.Image)
        Me.Item187.Text = ""
        '
        'Item188
        '
        Me.Item188.Image = CType(resources.GetObject("Item188.Image"), System.Drawing.Image)
        Me.Item188.Text = ""
        '
        'Item189
        '
        Me.Item189.Image = CType(resources.GetObject("Item189.Image"), System.Drawing.Image)
        Me.Item189.Text = ""
        '
        'Item190
        '
        Me.Item190.Image = CType(resources.GetObject("Item190.Image"), System.Drawing.Image)
        Me.Item190.Text = ""
        '
        'Item191
        '
        Me.Item191.Image = CType(resources.GetObject("Item191.Image"), System.Drawing.Image)
        Me.Item191.Text = ""
        '
        'Item192
        '
        Me.Item192.Image = CType(resources.GetObject("Item192.Image"), System.Drawing.Image)
        Me.Item192.Text = ""
        '
        'Item193
        '
        Me.Item193.Image = CType(resources.GetObject("Item193.Image"), System.Drawing.Image)
        Me.Item193.Text = ""
        '
        'Item194
        '
        Me.Item194.Image = CType(resources.GetObject("Item194.Image"), System.Drawing.Image)
        Me.Item194.Text = ""
        '
        'Item195
        '
        Me.Item195.Image = CType(resources.GetObject("Item195.Image"), System.Drawing.Image)
        Me.Item195.Text = ""
        '
        'Item196
        '
        Me.Item196.Image = CType(resources.GetObject("Item196.Image"), System.Drawing.Image)
        Me.Item196.Text = ""
        '
        'Item197
        '
        Me.Item197.Image = CType(resources.GetObject("Item197.Image"), System.Drawing.Image)
        Me.Item197.Text = ""
        '
        'Item198
        '
        Me.Item198.Image = CType(resources.GetObject("Item198.Image"), System.Drawing.Image)
        Me.Item198.Text = ""
        '
        'Item199
        '
        Me.Item199.Image = CType(resources.GetObject("Item199.Image"), System.Drawing.Image)
        Me.Item199.Text = ""
        '
        'Item200
        '
        Me.Item200.Image = CType(resources.GetObject("Item200.Image"), System.Drawing.Image)
        Me.Item200.Text = ""
        '
        'Item201
        '
        Me.Item201.Image = CType(resources.GetObject("Item201.Image"), System.Drawing.Image)
        Me.Item201.Text = ""
        '
        'Item202
        '
        Me.Item202.Image = CType(resources.GetObject("Item202.Image"), System.Drawing.Image)
        Me.Item202.Text = ""
        '
        'Item203
        '
        Me.Item203.Image = CType(resources.GetObject("Item203.Image"), System.Drawing.Image)
        Me.Item203.Text = ""
        '
        'Item204
        '
        Me.Item204.Image = CType(resources.GetObject("Item204.Image"), System.Drawing.Image)
        Me.Item204.Text = ""
        '
        'Item205
        '
        Me.Item205.Image = CType(resources.GetObject("Item205.Image"), System.Drawing.Image)
        Me.Item205.Text = ""
        '
        'Item206
        '
        Me.Item206.Image = CType(resources.GetObject("Item206.Image"), System.Drawing.Image)
        Me.Item206.Text = ""
        '
        'Item207
        '
        Me.Item207.Image = CType(resources.GetObject("Item207.Image"), System.Drawing.Image)
        Me.Item207.Text = ""
        '
        'Item208
        '
        Me.Item208.Image = CType(resources.GetObject("Item208.Image"), System.Drawing.Image)
        Me.Item208.Text = ""
        '
        'Item209
        '
        Me.Item209.Image = CType(resources.GetObject("Item209.Image"), System.Drawing.Image)
        Me.Item209.Text = ""
        '
        'Item210
        '
        Me.Item210.Image = CType(resources.GetObject("Item210.Image"), System.Drawing.Image)
        Me.Item210.Text = ""
        '
        'Item211
        '
        Me.Item211.Image = CType(resources.GetObject("Item211.Image"), System.Drawing.Image)
        Me.Item211.Text = ""
        '
        'Item212
        '
        Me.Item212.Image = CType(resources.GetObject("Item212.Image"), System.Drawing.Image)
        Me.Item212.Text = ""
        '
        'Item213
        '
        Me.Item213.Image = CType(resources.GetObject("Item213.Image"), System.Drawing.Image)
        Me.Item213.Text = ""
        '
        'Item214
        '
        Me.Item214.Image = CType(resources.GetObject("Item214.Image"), System.Drawing.Image)
        Me.Item214.Text = ""
        '
        'Item215
        '
        Me.Item215.Image = CType(resources.GetObject("Item215.Image"), System.Drawing.Image)
        Me.Item215.Text = ""
        '
        'Item216
        '
        Me.Item216.Image = CType(resources.GetObject("Item216.Image"), System.Drawing.Image)
        Me.Item216.Text = ""
        '
        'Item217
        '
        Me.Item217.Image = CType(resources.GetObject("Item217.Image"), System.Drawing.Image)
        Me.Item217.Text = ""
        '
        'Item218
        '
        Me.Item218.Image = CType(resources.GetObject("Item218.Image"), System.Drawing.Image)
        Me.Item218.Text = ""
        '
        'Item219
        '
        Me.Item219.Image = CType(resources.GetObject("Item219.Image"), System.Drawing.Image)
        Me.Item219.Text = ""
        '
        'Item220
        '
        Me.Item220.Image = CType(resources.GetObject("Item220.Image"), System.Drawing.Image)
        Me.Item220.Text = ""
        '
        'Item221
        '
        Me.Item221.Image = CType(resources.GetObject("Item221.Image"), System.Drawing.Image)
        Me.Item221.Text = ""
        '
        'Item222
        '
        Me.Item222.Image = CType(resources.GetObject("Item222.Image"), System.Drawing.Image)
        Me.Item222.Text = ""
        '
        'Item223
        '
        Me.Item223.Image = CType(resources.GetObject("Item223.Image"), System.Drawing.Image)
        Me.Item223.Text = ""
        '
        'Item224
        '
        Me.Item224.Image = CType(resources.GetObject("Item224.Image"), System.Drawing.Image)
        Me.Item224.Text = ""
        '
        'Item225
        '
        Me.Item225.Image = CType(resources.GetObject("Item225.Image"), System.Drawing.Image)
        Me.Item225.Text = ""
        '
        'Item226
        '
        Me.Item226.Image = CType(resources.GetObject("Item226.Image"), System.Drawing.Image)
        Me.Item226.Text = ""
        '
        'Item227
        '
        Me.Item227.Image = CType(resources.GetObject("Item227.Image"), System.Drawing.Image)
        Me.Item227.Text = ""
        '
        'Item228
        '
        Me.Item228.Image = CType(resources.GetObject("Item228.Image"), System.Drawing.Image)
        Me.Item228.Text = ""
        '
        'Item229
        '
        Me.Item229.Image = CType(resources.GetObject("Item229.Image"), System.Drawing.Image)
        Me.Item229.Text = ""
        '
        'LabelX27
        '
        Me.LabelX27.AutoSize = True
        Me.LabelX27.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(8, 221)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(40, 21)
        Me.LabelX27.TabIndex = 13
        Me.LabelX27.Text = "Y_LN2"
        '
        'drpItem2_1
        '
        Me.drpItem2_1.DisplayMember = "Text"
        Me.drpItem2_1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.drpItem2_1.FocusCuesEnabled = False
        Me.drpItem2_1.Items.AddRange(New Object() {Me.Item372, Me.Item373, Me.Item374, Me.Item375, Me.Item376, Me.Item377, Me.Item378, Me.Item379, Me.Item380, Me.Item381, Me.Item382, Me.Item383, Me.Item384, Me.Item385, Me.Item386, Me.Item387, Me.Item388, Me.Item389, Me.Item390, Me.Item391, Me.Item392, Me.Item393, Me.Item394, Me.Item395, Me.Item396, Me.Item397, Me.Item398, Me.Item399, Me.Item400, Me.Item401, Me.Item402, Me.Item403, Me.Item404, Me.Item405, Me.Item406, Me.Item407, Me.Item408, Me.Item409, Me.Item410, Me.Item411, Me.Item412, Me.Item413, Me.Item414, Me.Item415, Me.Item416, Me.Item417, Me.Item418, Me.Item419, Me.Item420, Me.Item421, Me.Item422, Me.Item423, Me.Item424, Me.Item425, Me.Item426, Me.Item427, Me.Item428, Me.Item429, Me.Item430, Me.Item431, Me.Item432, Me.Item433, Me.Item434, Me.Item435, Me.Item436, Me.Item437, Me.Item438, Me.Item439, Me.Item440, Me.Item441, Me.Item442, Me.Item443, Me.Item444, Me.Item445, Me.Item446, Me.Item447, Me.Item448, Me.Item449, Me.Item450, Me.Item451, Me.Item452, Me.Item453, Me.Item454, Me.Item455, Me.Item456, Me.Item457, Me.Item458, Me.Item459, Me.Item460, Me.Item461, Me.Item462, Me.Item463, Me.Item464, Me.Item465, Me.Item466, Me.Item467, Me.Item468, Me.Item469, Me.Item470, Me.Item471, Me.Item472, Me.Item473, Me.Item474, Me.Item475, Me.Item476, Me.Item477, Me.Item478, Me.Item479, Me.Item480, Me.Item481, Me.Item482, Me.Item483, Me.Item484, Me.Item485, Me.Item486, Me.Item487, Me.Item488, Me.Item489, Me.Item490, Me.Item491, Me.Item492, Me.Item493, Me.Item494, Me.Item495, Me.Item496, Me.Item497, Me.Item498, Me.Item499, Me.Item500, Me.Item501, Me.Item502, Me.Item503, Me.Item504, Me.Item505, Me.Item506, Me.Item507, Me.Item508, Me.Item509, Me.Item510, Me.Item511, Me.Item512, Me.Item513, Me.Item514, Me.Item515, Me.Item516, Me.Item517, Me.Item518, Me.Item519, Me.Item520, Me.Item521, Me.Item522, Me.Item523, Me.Item524, Me.Item525, Me.Item526, Me.Item527, Me.Item528, Me.Item529, Me.Item530, Me.Item531, Me.Item532, Me.Item533, Me.Item534, Me.Item535, Me.Item536, Me.Item537, Me.Item538, Me.Item539, Me.Item540, Me.Item541, Me.Item542, Me.Item543, Me.Item544, Me.Item545, Me.Item546, Me.Item547, Me.Item548, Me.Item549, Me.Item550, Me.Item551, Me.Item552, Me.Item553, Me.Item554, Me.Item555, Me.Item556, Me.Item557, Me.Item558, Me.Item559, Me.Item560, Me.Item561, Me.Item562, Me.Item563, Me.Item564, Me.Item565, Me.Item566, Me.Item567, Me.Item568, Me.Item569, Me.Item570, Me.Item571, Me.Item572, Me.Item573, Me.Item574, Me.Item575, Me.Item576, Me.Item577, Me.Item578, Me.Item579, Me.Item580, Me.Item581, Me.Item582, Me.Item583, Me.Item584, Me.Item585, Me.Item586, Me.Item587, Me.Item588, Me.Item589, Me.Item590, Me.Item591, Me.Item592, Me.Item593, Me.Item594, Me.Item595, Me.Item596, Me.Item597, Me.Item598, Me.Item599, Me.Item600, Me.Item601, Me.Item602, Me.Item603, Me.Item604, Me.Item605, Me.Item606, Me.Item607, Me.Item608, Me.Item609, Me.Item610, Me.Item611})
        Me.drpItem2_1.Location = New System.Drawing.Point(107, 175)
        Me.drpItem2_1.MaxLength = 64
        Me.drpItem2_1.Name = "drpItem2_1"
        Me.drpItem2_1.Size = New System.Drawing.Size(349, 27)
        Me.drpItem2_1.TabIndex = 12
        '
        'Item372
        '
        Me.Item372.Image = CType(resources.GetObject("Item372.Image"), System.Drawing.Image)
        Me.Item372.Text = ""
        '
        'Item373
        '
        Me.Item373.Image = CType(resources.GetObject("Item373.Image"), System.Drawing.Image)
        Me.Item373.Text = ""
        '
        'Item374
        '
        Me.Item374.Image = CType(resources.GetObject("Item374.Image"), System.Drawing.Image)
        Me.Item374.Text = ""
        '
        'Item375
        '
        Me.Item375.Image = CType(resources.GetObject("Item375.Image"), System.Drawing.Image)
        Me.Item375.Text = ""
        '
        'Item376
        '
        Me.Item376.Image = CType(resources.GetObject("Item376.Image"), System.Drawing.Image)
        Me.Item376.Text = ""
        '
        'Item377
        '
        Me.Item377.Image = CType(resources.GetObject("Item377.Image"), System.Drawing.Image)
        Me.Item377.Text = ""
        '
        'Item378
        '
        Me.Item378.Image = CType(resources.GetObject("Item378.Image"), System.Drawing.Image)
        Me.Item378.Text = ""
        '
        'Item379
        '
        Me.Item379.Image = CType(resources.GetObject("Item379.Image"), System.Drawing.Image)
        Me.Item379.Text = ""
        '
        'Item380
        '
        Me.Item380.Image = CType(resources.GetObject("Item380.Image"), System.Drawing.Image)
        Me.Item380.Text = ""
        '
        'Item381
        '
        Me.Item381.Image = CType(resources.GetObject("Item381.Image"), System.Drawing.Image)
        Me.Item381.Text = ""
        '
        'Item382
        '
        Me.Item382.Image = CType(resources.GetObject("Item382.Image"), System.Drawing.Image)
        Me.Item382.Text = ""
        '
        'Item383
        '
        Me.Item383.Image = CType(resources.GetObject("Item383.Image"), System.Drawing.Image)
        Me.Item383.Text = ""
        '
        'Item384
        '
        Me.Item384.Image = CType(resources.GetObject("Item384.Image"), System.Drawing.Image)
        Me.Item384.Text = ""
        '
        'Item385
        '
        Me.Item385.Image = CType(resources.GetObject("Item385.Image"), System.Drawing.Image)
        Me.Item385.Text = ""
        '
        'Item386
        '
        Me.Item386.Image = CType(resources.GetObject("Item386.Image"), System.Drawing.Image)
        Me.Item386.Text = ""
        '
        'Item387
        '
        Me.Item387.Image = CType(resources.GetObject("Item387.Image"), System.Drawing.Image)
        Me.Item387.Text = ""
        '
        'Item388
        '
        Me.Item388.Image = CType(resources.GetObject("Item388.Image"), System.Drawing.Image)
        Me.Item388.Text = ""
        '
        'Item389
        '
        Me.Item389.Image = CType(resources.GetObject("Item389.Image"), System.Drawing.Image)
        Me.Item389.Text = ""
        '
        'Item390
        '
        Me.Item390.Image = CType(resources.GetObject("Item390.Image"), System.Drawing.Image)
        Me.Item390.Text = ""
        '
        'Item391
        '
        Me.Item391.Image = CType(resources.GetObject("Item391.Image"), System.Drawing.Image)
        Me.Item391.Text = ""
        '
        'Item392
        '
        Me.Item392.Image = CType(resources.GetObject("Item392.Image"), System.Drawing.Image)
        Me.Item392.Text = ""
        '
        'Item393
        '
        Me.Item393.Image = CType(resources.GetObject("Item393.Image"), System.Drawing.Image)
        Me.Item393.Text = ""
        '
        'Item394
        '
        Me.Item394.Image = CType(resources.GetObject("Item394.Image"), System.Drawing.Image)
        Me.Item394.Text = ""
        '
        'Item395
        '
        Me.Item395.Image = CType(resources.GetObject("Item395.Image"), System.Drawing.Image)
        Me.Item395.Text = ""
        '
        'Item396
        '
        Me.Item396.Image = CType(resources.GetObject("Item396.Image"), System.Drawing.Image)
        Me.Item396.Text = ""
        '
        'Item397
        '
        Me.Item397.Image = CType(resources.GetObject("Item397.Image"), System.Drawing.Image)
        Me.Item397.Text = ""
        '
        'Item398
        '
        Me.Item398.Image = CType(resources.GetObject("Item398.Image"), System.Drawing.Image)
        Me.Item398.Text = ""
        '
        'Item399
        '
        Me.Item399.Image = CType(resources.GetObject("Item399.Image"), System.Drawing.Image)
        Me.Item399.Text = ""
        '
        'Item400
        '
        Me.Item400.Image = CType(resources.GetObject("Item400.Image"), System.Drawing.Image)
        Me.Item400.Text = ""
        '
        'Item401
        '
        Me.Item401.Image = CType(resources.GetObject("Item401.Image"), System.Drawing.Image)
        Me.Item401.Text = ""
        '
        'Item402
        '
        Me.Item402.Image = CType(resources.GetObject("Item402.Image"), System.Drawing.Image)
        Me.Item402.Text = ""
        '
        'Item403
        '
        Me.Item403.Image = CType(resources.GetObject("Item403.Image"), System.Drawing.Image)
        Me.Item403.Text = ""
        '
        'Item404
        '
        Me.Item404.Image = CType(resources.GetObject("Item404.Image"), System.Drawing.Image)
        Me.Item404.Text = ""
        '
        'Item405
        '
        Me.Item405.Image = CType(resources.GetObject("Item405.Image"), System.Drawing.Image)
        Me.Item405.Text = ""
        '
        'Item406
        '
        Me.Item406.Image = CType(resources.GetObject("Item406.Image"), System.Drawing.Image)
        Me.Item406.Text = ""
        '
        'Item407
        '
        Me.Item407.Image = CType(resources.GetObject("Item407.Image"), System.Drawing.Image)
        Me.Item407.Text = ""
        '
        'Item408
        '
        Me.Item408.Image = CType(resources.GetObject("Item408.Image"), System.Drawing.Image)
        Me.Item408.Text = ""
        '
        'Item409
        '
        Me.Item409.Image = CType(resources.GetObject("Item409.Image"), System.Drawing.Image)
        Me.Item409.Text = ""
        '
        'Item410
        '
        Me.Item410.Image = CType(resources.GetObject("Item410.Image"), System.Drawing.Image)
        Me.Item410.Text = ""
        '
        'Item411
        '
        Me.Item411.Image = CType(resources.GetObject("Item411.Image"), System.Drawing.Image)
        Me.Item411.Text = ""
        '
        'Item412
        '
        Me.Item412.Image = CType(resources.GetObject("Item412.Image"), System.Drawing.Image)
        Me.Item412.Text = ""
        '
        'Item413
        '
        Me.Item413.Image = CType(resources.GetObject("Item413.Image"), System.Drawing.Image)
        Me.Item413.Text = ""
        '
        'Item414
        '
        Me.Item414.Image = CType(resources.GetObject("Item414.Image"), System.Drawing.Image)
        Me.Item414.Text = ""
        '
        'Item415
        '
        Me.Item415.Image = CType(resources.GetObject("Item415.Image"), System.Drawing.Image)
        Me.Item415.Text = ""
        '
        'Item416
        '
        Me.Item416.Image = CType(resources.GetObject("Item416.Image"), System.Drawing.Image)
        Me.Item416.Text = ""
        '
        'Item417
        '
        Me.Item417.Image = CType(resources.GetObject("Item417.Image"), System.Drawing.Image)
        Me.Item417.Text = ""
        '
        'Item418
        '
        Me.Item418.Image = CType(resources.GetObject("Item418.Image"), System.Drawing.Image)
        Me.Item418.Text = ""
        '
        'Item419
        '
        Me.Item419.Image = CType(resources.GetObject("Item419.Image"), System.Drawing.Image)
        Me.Item419.Text = ""
        '
        'Item420
        '
        Me.Item420.Image = CType(resources.GetObject("Item420.Image"), System.Drawing.Image)
        Me.Item420.Text = ""
        '
        'Item421
        '
        Me.Item421.Image = CType(resources.GetObject("Item421.Image"), System.Drawing.Image)
        Me.Item421.Text = ""
        '
        'Item422
        '
        Me.Item422.Image = CType(resources.GetObject("Item422.Image"), System.Drawing.Image)
        Me.Item422.Text = ""
        '
        'Item423
        '
        Me.Item423.Image = CType(resources.GetObject("Item423.Image"), System.Drawing.Image)
        Me.Item423.Text = ""
        '
        'Item424
        '
        Me.Item424.Image = CType(resources.GetObject("Item424.Image"), System.Drawing.Image)
        Me.Item424.Text = ""
        '
        'Item425
        '
        Me.Item425.Image = CType(resources.GetObject("Item425.Image"), System.Drawing.Image)
        Me.Item425.Text = ""
        '
        'Item426
        '
        Me.Item426.Image = CType(resources.GetObject("Item426.Image"), System.Drawing.Image)
        Me.Item426.Text = ""
        '
        'Item427
        '
        Me.Item427.Image = CType(resources.GetObject("Item427.Image"), System.Drawing.Image)
        Me.Item427.Text = ""
        '
        'Item428
        '
        Me.Item428.Image = CType(resources.GetObject("Item428.Image"), System.Drawing.Image)
        Me.Item428.Text = ""
        '
        'Item429
        '
        Me.Item429.Image = CType(resources.GetObject("Item429.Image"), System.Drawing.Image)
        Me.Item429.Text = ""
        '
        'Item430
        '
        Me.Item430.Image = CType(resources.GetObject("Item430.Image"), System.Drawing.Image)
        Me.Item430.Text = ""
        '
        'Item431
        '
        Me.Item431.Image = CType(resources.GetObject("Item431.Image"), System.Drawing.Image)
        Me.Item431.Text = ""
        '
        'Item432
        '
        Me.Item432.Image = CType(resources.GetObject("Item432.Image"), System.Drawing.Image)
        Me.Item432.Text = ""
        '
        'Item433
        '
        Me.Item433.Image = CType(resources.GetObject("Item433.Image"), System.Drawing.Image)
        Me.Item433.Text = ""
        '
        'Item434
        '
        Me.Item434.Image = CType(resources.GetObject("Item434.Image"), System.Drawing.Image)
        Me.Item434.Text = ""
        '
        'Item435
        '
        Me.Item435.Image = CType(resources.GetObject("Item435.Image"), System.Drawing.Image)
        Me.Item435.Text = ""
        '
        'Item436
        '
        Me.Item436.Image = CType(resources.GetObject("Item436.Image"), System.Drawing.Image)
        Me.Item436.Text = ""
        '
        'Item437
        '
        Me.Item437.Image = CType(resources.GetObject("Item437.Image"), System.Drawing.Image)
        Me.Item437.Text = ""
        '
        'Item438
        '
        Me.Item438.Image = CType(resources.GetObject("Item438.Image"), System.Drawing.Image)
        Me.Item438.Text = ""
        '
        'Item439
        '
        Me.Item439.Image = CType(resources.GetObject("Item439.Image"), System.Drawing.Image)
        Me.Item439.Text = ""
        '
        'Item440
        '
        Me.Item440.Image = CType(resources.GetObject("Item440.Image"), System.Drawing.Image)
        Me.Item440.Text = ""
        '
        'Item441
        '
        Me.Item441.Image = CType(resources.GetObject("Item441.Image"), System.Drawing.Image)
        Me.Item441.Text = ""
        '
        'Item442
        '
        Me.Item442.Image = CType(resources.GetObject("Item442.Image"), System.Drawing.Image)
        Me.Item442.Text = ""
        '
        'Item443
        '
        Me.Item443.Image = CType(resources.GetObject("Item443.Image"), System.Drawing.Image)
        Me.Item443.Text = ""
        '
        'Item444
        '
        Me.Item444.Image = CType(resources.GetObject("Item444.Image"), System.Drawing.Image)
        Me.Item444.Text = ""
        '
        'Item445
        '
        Me.Item445.Image = CType(resources.GetObject("Item445.Image"), System.Drawing.Image)
        Me.Item445.Text = ""
        '
        'Item446
        '
        Me.Item446.Image = CType(resources.GetObject("Item446.Image"), System.Drawing.Image)
        Me.Item446.Text = ""
        '
        'Item447
        '
        Me.Item447.Image = CType(resources.GetObject("Item447.Image"), System.Drawing.Image)
        Me.Item447.Text = ""
        '
        'Item448
        '
        Me.Item448.Image = CType(resources.GetObject("Item448.Image"), System.Drawing.Image)
        Me.Item448.Text = ""
        '
        'Item449
        '
        Me.Item449.Image = CType(resources.GetObject("Item449.Image"), System.Drawing.Image)
        Me.Item449.Text = ""
        '
        'Item450
        '
        Me.Item450.Image = CType(resources.GetObject("Item450.Image"), System.Drawing.Image)
        Me.Item450.Text = ""
        '
        'Item451
        '
        Me.Item451.Image = CType(resources.GetObject("Item451.Image"), System.Drawing.Image)
        Me.Item451.Text = ""
        '
        'Item452
        '
        Me.Item452.Image = CType(resources.GetObject("Item452.Image"), System.Drawing.Image)
        Me.Item452.Text = ""
        '
        'Item453
        '
        Me.Item453.Image = CType(resources.GetObject("Item453.Image"), System.Drawing.Image)
        Me.Item453.Text = ""
        '
        'Item454
        '
        Me.Item454.Image = CType(resources.GetObject("Item454.Image"), System.Drawing.Image)
        Me.Item454.Text = ""
        '
        'Item455
        '
        Me.Item455.Image = CType(resources.GetObject("Item455.Image"), System.Drawing.Image)
        Me.Item455.Text = ""
        '
        'Item456
        '
        Me.Item456.Image = CType(resources.GetObject("Item456.Image"), System.Drawing.Image)
        Me.Item456.Text = ""
        '
        'Item457
        '
        Me.Item457.Image = CType(resources.GetObject("Item457.Image"), System.Drawing.Image)
        Me.Item457.Text = ""
        '
        'Item458
        '
        Me.Item458.Image = CType(resources.GetObject("Item458.Image"), System.Drawing.Image)
        Me.Item458.Text = ""
        '
        'Item459
        '
        Me.Item459.Image = CType(resources.GetObject("Item459.Image"), System.Drawing.Image)
        Me.Item459.Text = ""
        '
        'Item460
        '
        Me.Item460.Image = CType(resources.GetObject("Item460.Image"), System.Drawing.Image)
        Me.Item460.Text = ""
        '
        'Item461
        '
        Me.Item461.Image = CType(resources.GetObject("Item461.Image"), System.Drawing.Image)
        Me.Item461.Text = ""
        '
        'Item462
        '
        Me.Item462.Image = CType(resources.GetObject("Item462.Image"), System.Drawing.Image)
        Me.Item462.Text = ""
        '
        'Item463
        '
        Me.Item463.Image = CType(resources.GetObject("Item463.Image"), System.Drawing.Image)
        Me.Item463.Text = ""
        '
        'Item464
        '
        Me.Item464.Image = CType(resources.GetObject("Item464.Image"), System.Drawing.Image)
        Me.Item464.Text = ""
        '
        'Item465
        '
        Me.Item465.Image = CType(resources.GetObject("Item465.Image"), System.Drawing.Image)
        Me.Item465.Text = ""
        '
        'Item466
        '
        Me.Item466.Image = CType(resources.GetObject("Item466.Image"), System.Drawing.Image)
        Me.Item466.Text = ""
        '
        'Item467
        '
        Me.Item467.Image = CType(resources.GetObject("Item467.Image"), System.Drawing.Image)
        Me.Item467.Text = ""
        '
        'Item468
        '
        Me.Item468.Image = CType(resources.GetObject("Item468.Image"), System.Drawing.Image)
        Me.Item468.Text = ""
        '
        'Item469
        '
        Me.Item469.Image = CType(resources.GetObject("Item469.Image"), System.Drawing.Image)
        Me.Item469.Text = ""
        '
        'Item470
        '
        Me.Item470.Image = CType(resources.GetObject("Item470.Image"), System.Drawing.Image)
        Me.Item470.Text = ""
        '
        'Item471
        '
        Me.Item471.Image = CType(resources.GetObject("Item471.Image"), System.Drawing.Image)
        Me.Item471.Text = ""
        '
        'Item472
        '
        Me.Item472.Image = CType(resources.GetObject("Item472.Image"), System.Drawing.Image)
        Me.Item472.Text = ""
        '
        'Item473
        '
        Me.Item473.Image = CType(resources.GetObject("Item473.Image"), System.Drawing.Image)
        Me.Item473.Text = ""
        '
        'Item474
        '
        Me.Item474.Image = CType(resources.GetObject("Item474.Image"), System.Drawing.Image)
        Me.Item474.Text = ""
        '
        'Item475
        '
        Me.Item475.Image = CType(resources.GetObject("Item475.Image"), System.Drawing.Image)
        Me.Item475.Text = ""
        '
        'Item476
        '
        Me.Item476.Image = CType(resources.GetObject("Item476.Image"), System.Drawing.Image)
        Me.Item476.Text = ""
        '
        'Item477
        '
        Me.Item477.Image = CType(resources.GetObject("Item477.Image"), System.Drawing.Image)
        Me.Item477.Text = ""
        '
        'Item478
        '
        Me.Item478.Image = CType(resources.GetObject("Item478.Image"), System.Drawing.Image)
        Me.Item478.Text = ""
        '
        'Item479
        '
        Me.Item479.Image = CType(resources.GetObject("Item479.Image"), System.Drawing.Image)
        Me.Item479.Text = ""
        '
        'Item480
        '
        Me.Item480.Image = CType(resources.GetObject("Item480.Image"), System.Drawing.Image)
        Me.Item480.Text = ""
        '
        'Item481
        '
        Me.Item481.Image = CType(resources.GetObject("Item481.Image"), System.Drawing.Image)
        Me.Item481.Text = ""
        '
        'Item482
        '
        Me.Item482.Image = CType(resources.GetObject("Item482.Image"), System.Drawing.Image)
        Me.Item482.Text = ""
        '
        'Item483
        '
        Me.Item483.Image = CType(resources.GetObject("Item483.Image"), System.Drawing.Image)
        Me.Item483.Text = ""
        '
        'Item484
        '
        Me.Item484.Image = CType(resources.GetObject("Item484.Image"), System.Drawing.Image)
        Me.Item484.Text = ""
        '
        'Item485
        '
        Me.Item485.Image = CType(resources.GetObject("Item485.Image"), System.Drawing.Image)
        Me.Item485.Text = ""
        '
        'Item486
        '
        Me.Item486.Image = CType(resources.GetObject("Item486.Image"), System.Drawing.Image)
        Me.Item486.Text = ""
        '
        'Item487
        '
        Me.Item487.Image = CType(resources.GetObject("Item487.Image"), System.Drawing.Image)
        Me.Item487.Text = ""
        '
        'Item488
        '
        Me.Item488.Image = CType(resources.GetObject("Item488.Image"), System.Drawing.Image)
        Me.Item488.Text = ""
        '
        'Item489
        '
        Me.Item489.Image = CType(resources.GetObject("Item489.Image"), System.Drawing.Image)
        Me.Item489.Text = ""
        '
        'Item490
        '
        Me.Item490.Image = CType(resources.GetObject("Item490.Image"), System.Drawing.Image)
        Me.Item490.Text = ""
        '
        'Item491
        '
        Me.Item491.Image = CType(resources.GetObject("Item491.Image"), System.Drawing.Image)
        Me.Item491.Text = ""
        '
        'Item492
        '
        Me.Item492.Image = CType(resources.GetObject("Item492.Image"), System.Drawing.Image)
        Me.Item492.Text = ""
        '
        'Item493
        '
        Me.Item493.Image = CType(resources.GetObject("Item493.Image"), System.Drawing.Image)
        Me.Item493.Text = ""
        '
        'Item494
        '
        Me.Item494.Image = CType(resources.GetObject("Item494.Image"), System.Drawing.Image)
        Me.Item494.Text = ""
        '
        'Item495
        '
        Me.Item495.Image = CType(resources.GetObject("Item495.Image"), System.Drawing.Image)
        Me.Item495.Text = ""
        '
        'Item496
        '
        Me.Item496.Image = CType(resources.GetObject("Item496.Image"), System.Drawing.Image)
        Me.Item496.Text = ""
        '
        'Item497
        '
        Me.Item497.Image = CType(resources.GetObject("Item497.Image"), System.Drawing.Image)
        Me.Item497.Text = ""
        '
        'Item498
        '
        Me.Item498.Image = CType(resources.GetObject("Item498.Image"), System.Drawing.Image)
        Me.Item498.Text = ""
        '
        'Item499
        '
        Me.Item499.Image = CType(resources.GetObject("Item499.Image"), System.Drawing.Image)
        Me.Item499.Text = ""
        '
        'Item500
        '
        Me.Item500.Image = CType(resources.GetObject("Item500.Image"), System.Drawing.Image)
        Me.Item500.Text = ""
        '
        'Item501
        '
        Me.Item501.Image = CType(resources.GetObject("Item501.Image"), System.Drawing.Image)
        Me.Item501.Text = ""
        '
        'Item502
        '
        Me.Item502.Image = CType(resources.GetObject("Item502.Image"), System.Drawing.Image)
        Me.Item502.Text = ""
        '
        'Item503
        '
        Me.Item503.Image = CType(resources.GetObject("Item503.Image"), System.Drawing.Image)
        Me.Item503.Text = ""
        '
        'Item504
        '
        Me.Item504.Image = CType(resources.GetObject("Item504.Image"), System.Drawing.Image)
        Me.Item504.Text = ""
        '
        'Item505
        '
        Me.Item505.Image = CType(resources.GetObject("Item505.Image"), System.Drawing.Image)
        Me.Item505.Text = ""
        '
        'Item506
        '
        Me.Item506.Image = CType(resources.GetObject("Item506.Image"), System.Drawing.Image)
        Me.Item506.Text = ""
        '
        'Item507
        '
        Me.Item507.Image = CType(resources.GetObject("Item507.Image"), System.Drawing.Image)
        Me.Item507.Text = ""
        '
        'Item508
        '
        Me.Item508.Image = CType(resources.GetObject("Item508.Image"), System.Drawing.Image)
        Me.Item508.Text = ""
        '
        'Item509
        '
        Me.Item509.Image = CType(resources.GetObject("Item509.Image"), System.Drawing.Image)
        Me.Item509.Text = ""
        '
        'Item510
        '
        Me.Item510.Image = CType(resources.GetObject("Item510.Image"), System.Drawing.Image)
        Me.Item510.Text = ""
        '
        'Item511
        '
        Me.Item511.Image = CType(resources.GetObject("Item511.Image"), System.Drawing.Image)
        Me.Item511.Text = ""
        '
        'Item512
        '
        Me.Item512.Image = CType(resources.GetObject("Item512.Image"), System.Drawing.Image)
        Me.Item512.Text = ""
        '
        'Item513
        '
        Me.Item513.Image = CType(resources.GetObject("Item513.Image"), System.Drawing.Image)
        Me.Item513.Text = ""
        '
        'Item514
        '
        Me.Item514.Image = CType(resources.GetObject("Item514.Image"), System.Drawing.Image)
        Me.Item514.Text = ""
        '
        'Item515
        '
        Me.Item515.Image = CType(resources.GetObject("Item515.Image"), System.Drawing.Image)
        Me.Item515.Text = ""
        '
        'Item516
        '
        Me.Item516.Image = CType(resources.GetObject("Item516.Image"), System.Drawing.Image)
        Me.Item516.Text = ""
        '
        'Item517
        '
        Me.Item517.Image = CType(resources.GetObject("Item517.Image"), System.Drawing.Image)
        Me.Item517.Text = ""
        '
        'Item518
        '
        Me.Item518.Image = CType(resources.GetObject("Item518.Image"), System.Drawing.Image)
        Me.Item518.Text = ""
        '
        'Item519
        '
        Me.Item519.Image = CType(resources.GetObject("Item519.Image"), System.Drawing.Image)
        Me.Item519.Text = ""
        '
        'Item520
        '
        Me.Item520.Image = CType(resources.GetObject("Item520.Image"), System.Drawing.Image)
        Me.Item520.Text = ""
        '
        'Item521
        '
        Me.Item521.Image = CType(resources.GetObject("Item521.Image"), System.Drawing.Image)
        Me.Item521.Text = ""
        '
        'Item522
        '
        Me.Item522.Image = CType(resources.GetObject("Item522.Image"), System.Drawing.Image)
        Me.Item522.Text = ""
        '
        'Item523
        '
        Me.Item523.Image = CType(resources.GetObject("Item523.Image"), System.Drawing.Image)
        Me.Item523.Text = ""
        '
        'Item524
        '
        Me.Item524.Image = CType(resources.GetObject("Item524.Image"), System.Drawing.Image)
        Me.Item524.Text = ""
        '
        'Item525
        '
        Me.Item525.Image = CType(resources.GetObject("Item525.Image"), System.Drawing.Image)
        Me.Item525.Text = ""
        '
        'Item526
        '
        Me.Item526.Image = CType(resources.GetObject("Item526.Image"), System.Drawing.Image)
        Me.Item526.Text = ""
        '
        'Item527
        '
        Me.Item527.Image = CType(resources.GetObject("Item527.Image"), System.Drawing.Image)
        Me.Item527.Text = ""
        '
        'Item528
        '
        Me.Item528.Image = CType(resources.GetObject("Item528.Image"), System.Drawing.Image)
        Me.Item528.Text = ""
        '
        'Item529
        '
        Me.Item529.Image = CType(resources.GetObject("Item529.Image"), System.Drawing.Image)
        Me.Item529.Text = ""
        '
        'Item530
        '
        Me.Item530.Image = CType(resources.GetObject("Item530.Image"), System.Drawing.Image)
        Me.Item530.Text = ""
        '
        'Item531
        '
        Me.Item531.Image = CType(resources.GetObject("Item531.Image"), System.Drawing.Image)
        Me.Item531.Text = ""
        '
        'Item532
        '
        Me.Item532.Image = CType(resources.GetObject("Item532.Image"), System.Drawing.Image)
        Me.Item532.Text = ""
        '
        'Item533
        '
        Me.Item533.Image = CType(resources.GetObject("Item533.Image"), System.Drawing.Image)
        Me.Item533.Text = ""
        '
        'Item534
        '
        Me.Item534.Image = CType(resources.GetObject("Item534.Image"), System.Drawing.Image)
        Me.Item534.Text = ""
        '
        'Item535
        '
        Me.Item535.Image = CType(resources.GetObject("Item535.Image"), System.Drawing.Image)
        Me.Item535.Text = ""
        '
        'Item536
        '
        Me.Item536.Image = CType(resources.GetObject("Item536.Image"), System.Drawing.Image)
        Me.Item536.Text = ""
        '
        'Item537
        '
        Me.Item537.Image = CType(resources.GetObject("Item537.Image"), System.Drawing.Image)
        Me.Item537.Text = ""
        '
        'Item538
        '
        Me.Item538.Image = CType(resources.GetObject("Item538.Image"), System.Drawing.Image)
        Me.Item538.Text = ""
        '
        'Item539
        '
        Me.Item539.Image = CType(resources.GetObject("Item539.Image"), System.Drawing.Image)
        Me.Item539.Text = ""
        '
        'Item540
        '
        Me.Item540.Image = CType(resources.GetObject("Item540.Image"), System.Drawing.Image)
        Me.Item540.Text = ""
        '
        'Item541
        '
        Me.Item541.Image = CType(resources.GetObject("Item541.Image"), System.Drawing.Image)
        Me.Item541.Text = ""
        '
        'Item542
        '
        Me.Item542.Image = CType(resources.GetObject("Item542.Image"), System.Drawing.Image)
        Me.Item542.Text = ""
        '
        'Item543
        '
        Me.Item543.Image = CType(resources.GetObject("Item543.Image"), System.Drawing.Image)
        Me.Item543.Text = ""
        '
        'Item544
        '
        Me.Item544.Image = CType(resources.GetObject("Item544.Image"), System.Drawing.Image)
        Me.Item544.Text = ""
        '
        'Item545
        '
        Me.Item545.Image = CType(resources.GetObject("Item545.Image"), System.Drawing.Image)
        Me.Item545.Text = ""
        '
        'Item546
        '
        Me.Item546.Image = CType(resources.GetObject("Item546.Image"), System.Drawing.Image)
        Me.Item546.Text = ""
        '
        'Item547
        '
        Me.Item547.Image = CType(resources.GetObject("Item547.Image"), System.Drawing.Image)
        Me.Item547.Text = ""
        '
        'Item548
        '
        Me.Item548.Image = CType(resources.GetObject("Item548.Image"), System.Drawing.Image)
        Me.Item548.Text = ""
        '
        'Item549
        '
        Me.Item549.Image = CType(resources.GetObject("Item549.Image"), System.Drawing.Image)
        Me.Item549.Text = ""
        '
        'Item550
        '
        Me.Item550.Image = CType(resources.GetObject("Item550.Image"), System.Drawing.Image)
        Me.Item550.Text = ""
        '
        'Item551
        '
        Me.Item551.Image = CType(resources.GetObject("Item551.Image"), System.Drawing.Image)
        Me.Item551.Text = ""
        '
        'Item552
        '
        Me.Item552.Image = CType(resources.GetObject("Item552.Image"), System.Drawing.Image)
        Me.Item552.Text = ""
        '
        'Item553
        '
        Me.Item553.Image = CType(resources.GetObject("Item553.Image"), System.Drawing.Image)
        Me.Item553.Text = ""
        '
        'Item554
        '
        Me.Item554.Image = CType(resources.GetObject("Item554.Image"), System.Drawing.Image)
        Me.Item554.Text = ""
        '
        'Item555
        '
        Me.Item555.Image = CType(resources.GetObject("Item555.Image"), System.Drawing.Image)
        Me.Item555.Text = ""
        '
        'Item556
        '
        Me.Item556.Image = CType(resources.GetObject("Item556.Image"), System.Drawing.Image)
        Me.Item556.Text = ""
        '
        'Item557
        '
        Me.Item557.Image = CType(resources.GetObject("Item557.Image"), System.Drawing.Image)
        Me.Item557.Text = ""
        '
        'Item558
        '
        Me.Item558.Image = CType(resources.GetObject("Item558.Image"), System.Drawing.Image)
        Me.Item558.Text = ""
        '
        'Item559
        '
        Me.Item559.Image = CType(resources.GetObject("Item559.Image"), System.Drawing.Image)
        Me.Item559.Text = ""
        '
        'Item560
        '
        Me.Item560.Image = CType(resources.GetObject("Item560.Image"), System.Drawing.Image)
        Me.Item560.Text = ""
        '
        'Item561
        '
        Me.Item561.Image = CType(resources.GetObject("Item561.Image"), System.Drawing.Image)
        Me.Item561.Text = ""
        '
        'Item562
        '
        Me.Item562.Image = CType(resources.GetObject("Item562.Image"), System.Drawing.Image)
        Me.Item562.Text = ""
        '
        'Item563
        '
        Me.Item563.Image = CType(resources.GetObject("Item563.Image"), System.Drawing.Image)
        Me.Item563.Text = ""
        '
        'Item564
        '
        Me.Item564.Image = CType(resources.GetObject("Item564.Image"), System.Drawing.Image)
        Me.Item564.Text = ""
        '
        'Item565
        '
        Me.Item565.Image = CType(resources.GetObject("Item565.Image"), System.Drawing.Image)
        Me.Item565.Text = ""
        '
        'Item566
        '
        Me.Item566.Image = CType(resources.GetObject("Item566.Image"), System.Drawing.Image)
        Me.Item566.Text = ""
        '
        'Item567
        '
        Me.Item567.Image = CType(resources.GetObject("Item567.Image"), System.Drawing.Image)
        Me.Item567.Text = ""
        '
        'Item568
        '
        Me.Item568.Image = CType(resources.GetObject("Item568.Image"), System.Drawing.Image)
        Me.Item568.Text = ""
        '
        'Item569
        '
        Me.Item569.Image = CType(resources.GetObject("Item569.Image"), System.Drawing.Image)
        Me.Item569.Text = ""
        '
        'Item570
        '
        Me.Item570.Image = CType(resources.GetObject("Item570.Image"), System.Drawing.Image)
        Me.Item570.Text = ""
        '
        'Item571
        '
        Me.Item571.Image = CType(resources.GetObject("Item571.Image"), System.Drawing.Image)
        Me.Item571.Text = ""
        '
        'Item572
        '
        Me.Item572.Image = CType(resources.GetObject("Item572.Image"), System.Drawing.Image)
        Me.Item572.Text = ""
        '
        'Item573
        '
        Me.Item573.Image = CType(resources.GetObject("Item573.Image"), System.Drawing.Image)
        Me.Item573.Text = ""
        '
        'Item574
        '
        Me.Item574.Image = CType(resources.GetObject("Item574.Image"), System.Drawing.Image)
        Me.Item574.Text = ""
        '
        'Item575
        '
        Me.Item575.Image = CType(resources.GetObject("Item575.Image"), System.Drawing.Image)
        Me.Item575.Text = ""
        '
        'Item576
        '
        Me.Item576.Image = CType(resources.GetObject("Item576.Image"), System.Drawing.Image)
        Me.Item576.Text = ""
        '
        'Item577
        '
        Me.Item577.Image = CType(resources.GetObject("Item577.Image"), System.Drawing.Image)
        Me.Item577.Text = ""
        '
        'Item578
        '
        Me.Item578.Image = CType(resources.GetObject("Item578.Image"), System.Drawing.Image)
        Me.Item578.Text = ""
        '
        'Item579
        '
        Me.Item579.Image = CType(resources.GetObject("Item579.Image"), System.Drawing.Image)
        Me.Item579.Text = ""
        '
        'Item580
        '
        Me.Item580.Image = CType(resources.GetObject("Item580.Image"), System.Drawing.Image)
        Me.Item580.Text = ""
        '
        'Item581
        '
        Me.Item581.Image = CType(resources.GetObject("Item581.Image"), System.Drawing.Image)
        Me.Item581.Text = ""
        '
        'Item582
        '
        Me.Item582.Image = CType(resources.GetObject("Item582.Image"), System.Drawing.Image)
        Me.Item582.Text = ""
        '
        'Item583
        '
        Me.Item583.Image = CType(resources.GetObject("Item583.Image"), System.Drawing.Image)
        Me.Item583.Text = ""
        '
        'Item584
        '
        Me.Item584.Image = CType(resources.GetObject("Item584.Image"), System.Drawing.Image)
        Me.Item584.Text = ""
        '
        'Item585
        '
        Me.Item585.Image = CType(resources.GetObject("Item585.Image"), System.Drawing.Image)
        Me.Item585.Text = ""
        '
        'Item586
        '
        Me.Item586.Image = CType(resources.GetObject("Item586.Image"), System.Drawing.Image)
        Me.Item586.Text = ""
        '
        'Item587
        '
        Me.Item587.Image = CType(resources.GetObject("Item587.Image"), System.Drawing.Image)
        Me.Item587.Text = ""
        '
        'Item588
        '
        Me.Item588.Image = CType(resources.GetObject("Item588.Image"), System.Drawing.Image)
        Me.Item588.Text = ""
        '
        'Item589
        '
        Me.Item589.Image = CType(resources.GetObject("Item589.Image"), System.Drawing.Image)
        Me.Item589.Text = ""
        '
        'Item590
        '
        Me.Item590.Image = CType(resources.GetObject("Item590.Image"), System.Drawing.Image)
        Me.Item590.Text = ""
        '
        'Item591
        '
        Me.Item591.Image = CType(resources.GetObject("Item591.Image"), System.Drawing.Image)
        Me.Item591.Text = ""
        '
        'Item592
        '
        Me.Item592.Image = CType(resources.GetObject("Item592.Image"), System.Drawing.Image)
        Me.Item592.Text = ""
        '
        'Item593
        '
        Me.Item593.Image = CType(resources.GetObject("Item593.Image"), System.Drawing.Image)
        Me.Item593.Text = ""
        '
        'Item594
        '
        Me.Item594.Image = CType(resources.GetObject("Item594.Image"), System.Drawing.Image)
        Me.Item594.Text = ""
        '
        'Item595
        '
        Me.Item595.Image = CType(resources.GetObject("Item595.Image"), System.Drawing.Image)
        Me.Item595.Text = ""
        '
        'Item596
        '
        Me.Item596.Image = CType(resources.GetObject("Item596.Image"), System.Drawing.Image)
        Me.Item596.Text = ""
        '
        'Item597
        '
        Me.Item597.Image = CType(resources.GetObject("Item597.Image"), System.Drawing.Image)
        Me.Item597.Text = ""
        '
        'Item598
        '
        Me.Item598.Image = CType(resources.GetObject("Item598.Image"), System.Drawing.Image)
        Me.Item598.Text = ""
        '
        'Item599
        '
        Me.Item599.Image = CType(resources.GetObject("Item599.Image"), System.Drawing.Image)
        Me.Item599.Text = ""
        '
        'Item600
        '
        Me.Item600.Image = CType(resources.GetObject("Item600.Image"), System.Drawing.Image)
        Me.Item600.Text = ""
        '
        'Item601
        '
        Me.Item601.Image = CType(resources.GetObject("Item601.Image"), System.Drawing.Image)
        Me.Item601.Text = ""
        '
        'Item602
        '
        Me.Item602.Image = CType(resources.GetObject("Item602.Image"), System.Drawing.Image)
        Me.Item602.Text = ""
        '
        'Item603
        '
        Me.Item603.Image = CType(resources.GetObject("Item603.Image"), System.Drawing.Image)
        Me.Item603.Text = ""
        '
        'Item604
        '
        Me.Item604.Image = CType(resources.GetObject("Item604.Image"), System.Drawing.Image)
        Me.Item604.Text = ""
        '
        'Item605
        '
        Me.Item605.Image = CType(resources.GetObject("Item605.Image"), System.Drawing.Image)
        Me.Item605.Text = ""
        '
        'Item606
        '
        Me.Item606.Image = CType(resources.GetObject("Item606.Image"), System.Drawing.Image)
        Me.Item606.Text = ""
        '
        'Item607
        '
        Me.Item607.Image = CType(resources.GetObject("Item607.Image"), System.Drawing.Image)
        Me.Item607.Text = ""
        '
        'Item608
        '
        Me.Item608.Image = CType(resources.GetObject("Item608.Image"), System.Drawing.Image)
        Me.Item608.Text = ""
        '
        'Item609
        '
        Me.Item609.Image = CType(resources.GetObject("Item609.Image"), System.Drawing.Image)
        Me.Item609.Text = ""
        '
        'Item610
        '
        Me.Item610.Image = CType(resources.GetObject("Item610.Image"), System.Drawing.Image)
        Me.Item610.Text = ""
        '
        'Item611
        '
        Me.Item611.Image = CType(resources.GetObject("Item611.Image"), System.Drawing.Image)
        Me.Item611.Text = ""
        '
        'LabelX26
        '
        Me.LabelX26.AutoSize = True
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(8, 180)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(59, 21)
        Me.LabelX26.TabIndex = 11
        Me.LabelX26.Text = "Y_LN3"
        '
        'txtDepartment
        '
        '
        '
        '
        Me.txtDepartment.Border.Class = ""
        Me.txtDepartment.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDepartment.Location = New System.Drawing.Point(107, 135)
        Me.txtDepartment.MaxLength = 64
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Size = New System.Drawing.Size(351, 26)
        Me.txtDepartment.TabIndex = 10
        '
        'LabelX25
        '
        Me.LabelX25.AutoSize = True
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(8, 140)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(80, 21)
        Me.LabelX25.TabIndex = 9
        Me.LabelX25.Text = "Department:"
        '
        'txtJobTitle
        '
        '
        '
        '
        Me.txtJobTitle.Border.Class = ""
        Me.txtJobTitle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJobTitle.Location = New System.Drawing.Point(107, 95)
        Me.txtJobTitle.MaxLength = 64
        Me.txtJobTitle.Name = "txtJobTitle"
        Me.txtJobTitle.Size = New System.Drawing.Size(351, 26)
        Me.txtJobTitle.TabIndex = 8
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(8, 100)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(81, 21)
        Me.LabelX1.TabIndex = 7
        Me.LabelX1.Text = "Job title:"
        '
        'drpType
        '
        Me.drpType.DisplayMember = "Text"
        Me.drpType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.drpType.FocusCuesEnabled = False
        Me.drpType.Items.AddRange(New Object() {Me.Item_POP3, Me.Item_SMTP, Me.Item_Others})
        Me.drpType.Location = New System.Drawing.Point(107, 54)
        Me.drpType.MaxLength = 16
        Me.drpType.Name = "drpType"
        Me.drpType.Size = New System.Drawing.Size(349, 27)
        Me.drpType.TabIndex = 6
        '
        'Item_POP3
        '
        Me.Item_POP3.Text = "POP3"
        '
        'Item_SMTP
        '
        Me.Item_SMTP.Text = "SMTP"
        '
        'Item_Others
        '
        Me.Item_Others.Text = "Others"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(8, 58)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(33, 21)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "Type:"
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(8, 18)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(43, 21)
        Me.LabelX5.TabIndex = 1
        Me.LabelX5.Text = "Name:"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FocusCuesEnabled = False
        Me.btnCancel.Location = New System.Drawing.Point(255, 768)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnCancel.Size = New System.Drawing.Size(135, 38)
        Me.btnCancel.TabIndex = 40
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOK.FocusCuesEnabled = False
        Me.btnOK.Location = New System.Drawing.Point(111, 768)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOK.Size = New System.Drawing.Size(135, 38)
        Me.btnOK.TabIndex = 39
        Me.btnOK.Text = "OK"
        '
        'frmAddressEmail
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(501, 815)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddressEmail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.TopLeftCornerSize = 0
        Me.TopRightCornerSize = 0
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.pnlGradientBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents pnlGradientBackground As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnClear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSearchString As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMiddleName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtInitials As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPOP3Account As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSMTPAccount As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMobilePhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtHomePhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBusinessPhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPersonalWebPage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBusinessHomePage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX35 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtYomiCompany As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblYomiCompany As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtYomiLastName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Friend WithEvents drpItem2_2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Item179 As DevComponents.Editors.ComboItem
    Friend WithEvents Item180 As DevComponents.Editors.ComboItem
    Friend WithEvents Item181 As DevComponents.Editors.ComboItem
    Friend Item183 As DevComponents.Editors.ComboItem
    Friend WithEvents Item184 As DevComponents.Editors.ComboItem
    Friend WithEvents Item185 As DevComponents.Editors.ComboItem
    Friend WithEvents Item186 As DevComponents.Editors.ComboItem
    Friend WithEvents Item187 As DevComponents.Editors.ComboItem
    Friend WithEvents Item188 As DevComponents.Editors.ComboItem
    Friend WithEvents Item189 As DevComponents.Editors.ComboItem
    Friend WithEvents Item190 As DevComponents.Editors.ComboItem
    Friend WithEvents Item191 As DevComponents.Editors.ComboItem
    Friend Item193 As DevComponents.Editors.ComboItem
    Friend WithEvents Item194 As DevComponents.Editors.ComboItem
    Friend WithEvents Item195 As DevComponents.Editors.ComboItem
    Friend WithEvents Item196 As DevComponents.Editors.ComboItem
    Friend WithEvents Item197 As DevComponents.Editors.ComboItem
    Friend WithEvents Item198 As DevComponents.Editors.ComboItem
    Friend WithEvents Item199 As DevComponents.Editors.ComboItem
    Friend WithEvents Item200 As DevComponents.Editors.ComboItem
    Friend WithEvents Item201 As DevComponents.Editors.ComboItem
    Friend Item203 As DevComponents.Editors.ComboItem
    Friend WithEvents Item204 As DevComponents.Editors.ComboItem
    Friend WithEvents Item205 As DevComponents.Editors.ComboItem
    Friend WithEvents Item206 As DevComponents.Editors.ComboItem
    Friend WithEvents Item207 As DevComponents.Editors.ComboItem
    Friend WithEvents Item208 As DevComponents.Editors.ComboItem
    Friend WithEvents Item209 As DevComponents.Editors.ComboItem
    Friend WithEvents Item210 As DevComponents.Editors.ComboItem
    Friend WithEvents Item211 As DevComponents.Editors.ComboItem
    Friend Item213 As DevComponents.Editors.ComboItem
    Friend WithEvents Item214 As DevComponents.Editors.ComboItem
    Friend WithEvents Item215 As DevComponents.Editors.ComboItem
    Friend WithEvents Item216 As DevComponents.Editors.ComboItem
    Friend WithEvents Item217 As DevComponents.Editors.ComboItem
    Friend WithEvents Item218 As DevComponents.Editors.ComboItem
    Friend WithEvents Item219 As DevComponents.Editors.ComboItem
    Friend WithEvents Item220 As DevComponents.Editors.ComboItem
    Friend WithEvents Item221 As DevComponents.Editors.ComboItem
    Friend WithEvents Item222 As DevComponents.Editors.ComboItem
    Friend WithEvents Item223 As DevComponents.Editors.ComboItem
    Friend WithEvents Item224 As DevComponents.Editors.ComboItem
    Friend WithEvents Item225 As DevComponents.Editors.ComboItem
    Friend WithEvents Item226 As DevComponents.Editors.ComboItem
    Friend WithEvents Item227 As DevComponents.Editors.ComboItem
    Friend WithEvents Item228 As DevComponents.Editors.ComboItem
    Friend WithEvents Item229 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents drpItem2_1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Item372 As DevComponents.Editors.ComboItem
    Friend WithEvents Item373 As DevComponents.Editors.ComboItem
    Friend WithEvents Item374 As DevComponents.Editors.ComboItem
    Friend WithEvents Item375 As DevComponents.Editors.ComboItem
    Friend WithEvents Item376 As DevComponents.Editors.ComboItem
    Friend WithEvents Item377 As DevComponents.Editors.ComboItem
    Friend WithEvents Item378 As DevComponents.Editors.ComboItem
    Friend WithEvents Item379 As DevComponents.Editors.ComboItem
    Friend WithEvents Item380 As DevComponents.Editors.ComboItem
    Friend WithEvents Item381 As DevComponents.Editors.ComboItem
    Friend WithEvents Item382 As DevComponents.Editors.ComboItem
    Friend WithEvents Item383 As DevComponents.Editors.ComboItem
    Friend WithEvents Item384 As DevComponents.Editors.ComboItem
    Friend WithEvents Item385 As DevComponents.Editors.ComboItem
    Friend WithEvents Item386 As DevComponents.Editors.ComboItem
    Friend WithEvents Item387 As DevComponents.Editors.ComboItem
    Friend WithEvents Item388 As DevComponents.Editors.ComboItem
    Friend WithEvents Item389 As DevComponents.Editors.ComboItem
    Friend WithEvents Item390 As DevComponents.Editors.ComboItem
    Friend WithEvents Item391 As DevComponents.Editors.ComboItem
    Friend WithEvents Item392 As DevComponents.Editors.ComboItem
    Friend WithEvents Item393 As DevComponents.Editors.ComboItem
    Friend WithEvents Item394 As DevComponents.Editors.ComboItem
    Friend WithEvents Item395 As DevComponents.Editors.ComboItem
    Friend WithEvents Item396 As DevComponents.Editors.ComboItem
    Friend WithEvents Item397 As DevComponents.Editors.ComboItem
    Friend WithEvents Item398 As DevComponents.Editors.ComboItem
    Friend WithEvents Item399 As DevComponents.Editors.ComboItem
    Friend WithEvents Item400 As DevComponents.Editors.ComboItem
    Friend WithEvents Item401 As DevComponents.Editors.ComboItem
    Friend WithEvents Item402 As DevComponents.Editors.ComboItem
    Friend WithEvents Item403 As DevComponents.Editors.ComboItem
    Friend WithEvents Item404 As DevComponents.Editors.ComboItem
    Friend WithEvents Item405 As DevComponents.Editors.ComboItem
    Friend WithEvents Item406 As DevComponents.Editors.ComboItem
    Friend WithEvents Item407 As DevComponents.Editors.ComboItem
    Friend WithEvents Item408 As DevComponents.Editors.ComboItem
    Friend WithEvents Item409 As DevComponents.Editors.ComboItem
    Friend WithEvents Item410 As DevComponents.Editors.ComboItem
    Friend WithEvents Item411 As DevComponents.Editors.ComboItem
    Friend WithEvents Item412 As DevComponents.Editors.ComboItem
    Friend WithEvents Item413 As DevComponents.Editors.ComboItem
    Friend WithEvents Item414 As DevComponents.Editors.ComboItem
    Friend WithEvents Item415 As DevComponents.Editors.ComboItem
    Friend WithEvents Item416 As DevComponents.Editors.ComboItem
    Friend WithEvents Item417 As DevComponents.Editors.ComboItem
    Friend WithEvents Item418 As DevComponents.Editors.ComboItem
    Friend WithEvents Item419 As DevComponents.Editors.ComboItem
    Friend WithEvents Item420 As DevComponents.Editors.ComboItem
    Friend WithEvents Item421 As DevComponents.Editors.ComboItem
    Friend WithEvents Item422 As DevComponents.Editors.ComboItem
    Friend WithEvents Item423 As DevComponents.Editors.ComboItem
    Friend WithEvents Item424 As DevComponents.Editors.ComboItem
    Friend WithEvents Item425 As DevComponents.Editors.ComboItem
    Friend WithEvents Item426 As DevComponents.Editors.ComboItem
    Friend WithEvents Item427 As DevComponents.Editors.ComboItem
    Friend WithEvents Item428 As DevComponents.Editors.ComboItem
    Friend WithEvents Item429 As DevComponents.Editors.ComboItem
    Friend WithEvents Item430 As DevComponents.Editors.ComboItem
    Friend WithEvents Item431 As DevComponents.Editors.ComboItem
    Friend WithEvents Item432 As DevComponents.Editors.ComboItem
    Friend WithEvents Item433 As DevComponents.Editors.ComboItem
    Friend WithEvents Item434 As DevComponents.Editors.ComboItem
    Friend WithEvents Item435 As DevComponents.Editors.ComboItem
    Friend WithEvents Item436 As DevComponents.Editors.ComboItem
    Friend WithEvents Item437 As DevComponents.Editors.ComboItem
    Friend WithEvents Item438 As DevComponents.Editors.ComboItem
    Friend WithEvents Item439 As DevComponents.Editors.ComboItem
    Friend WithEvents Item440 As DevComponents.Editors.ComboItem
    Friend WithEvents Item441 As DevComponents.Editors.ComboItem
    Friend WithEvents Item442 As DevComponents.Editors.ComboItem
    Friend WithEvents Item443 As DevComponents.Editors.ComboItem
    Friend WithEvents Item444 As DevComponents.Editors.ComboItem
    Friend WithEvents Item445 As DevComponents.Editors.ComboItem
    Friend WithEvents Item446 As DevComponents.Editors.ComboItem
    Friend WithEvents Item447 As DevComponents.Editors.ComboItem
    Friend WithEvents Item448 As DevComponents.Editors.ComboItem
    Friend WithEvents Item449 As DevComponents.Editors.ComboItem
    Friend WithEvents Item450 As DevComponents.Editors.ComboItem
    Friend WithEvents Item451 As DevComponents.Editors.ComboItem
    Friend WithEvents Item452 As DevComponents.Editors.ComboItem
    Friend WithEvents Item453 As DevComponents.Editors.ComboItem
    Friend WithEvents Item454 As DevComponents.Editors.ComboItem
    Friend WithEvents Item455 As DevComponents.Editors.ComboItem
    Friend WithEvents Item456 As DevComponents.Editors.ComboItem
    Friend WithEvents Item457 As DevComponents.Editors.ComboItem
    Friend WithEvents Item458 As DevComponents.Editors.ComboItem
    Friend WithEvents Item459 As DevComponents.Editors.ComboItem
    Friend WithEvents Item460 As DevComponents.Editors.ComboItem
    Friend WithEvents Item461 As DevComponents.Editors.ComboItem
    Friend WithEvents Item462 As DevComponents.Editors.ComboItem
    Friend WithEvents Item463 As DevComponents.Editors.ComboItem
    Friend WithEvents Item464 As DevComponents.Editors.ComboItem
    Friend WithEvents Item465 As DevComponents.Editors.ComboItem
    Friend WithEvents Item466 As DevComponents.Editors.ComboItem
    Friend WithEvents Item467 As DevComponents.Editors.ComboItem
    Friend WithEvents Item468 As DevComponents.Editors.ComboItem
    Friend WithEvents Item469 As DevComponents.Editors.ComboItem
    Friend WithEvents Item470 As DevComponents.Editors.ComboItem
    Friend WithEvents Item471 As DevComponents.Editors.ComboItem
    Friend WithEvents Item472 As DevComponents.Editors.ComboItem
    Friend WithEvents Item473 As DevComponents.Editors.ComboItem
    Friend WithEvents Item474 As DevComponents.Editors.ComboItem
    Friend WithEvents Item475 As DevComponents.Editors.ComboItem
    Friend WithEvents Item476 As DevComponents.Editors.ComboItem
    Friend WithEvents Item477 As DevComponents.Editors.ComboItem
    Friend WithEvents Item478 As DevComponents.Editors.ComboItem
    Friend WithEvents Item479 As DevComponents.Editors.ComboItem
    Friend WithEvents Item480 As DevComponents.Editors.ComboItem
    Friend WithEvents Item481 As DevComponents.Editors.ComboItem
    Friend WithEvents Item482 As DevComponents.Editors.ComboItem
    Friend WithEvents Item483 As DevComponents.Editors.ComboItem
    Friend WithEvents Item484 As DevComponents.Editors.ComboItem
    Friend WithEvents Item485 As DevComponents.Editors.ComboItem
    Friend WithEvents Item486 As DevComponents.Editors.ComboItem
    Friend WithEvents Item487 As DevComponents.Editors.ComboItem
    Friend WithEvents Item488 As DevComponents.Editors.ComboItem
    Friend WithEvents Item489 As DevComponents.Editors.ComboItem
    Friend WithEvents Item490 As DevComponents.Editors.ComboItem
    Friend WithEvents Item491 As DevComponents.Editors.ComboItem
    Friend WithEvents Item492 As DevComponents.Editors.ComboItem
    Friend WithEvents Item493 As DevComponents.Editors.ComboItem
    Friend WithEvents Item494 As DevComponents.Editors.ComboItem
    Friend WithEvents Item495 As DevComponents.Editors.ComboItem
    Friend WithEvents Item496 As DevComponents.Editors.ComboItem
    Friend WithEvents Item497 As DevComponents.Editors.ComboItem
    Friend WithEvents Item498 As DevComponents.Editors.ComboItem
    Friend WithEvents Item499 As DevComponents.Editors.ComboItem
    Friend WithEvents Item500 As DevComponents.Editors.ComboItem
    Friend WithEvents Item501 As DevComponents.Editors.ComboItem
    Friend WithEvents Item502 As DevComponents.Editors.ComboItem
    Friend WithEvents Item503 As DevComponents.Editors.ComboItem
    Friend WithEvents Item504 As DevComponents.Editors.ComboItem
    Friend WithEvents Item505 As DevComponents.Editors.ComboItem
    Friend WithEvents Item506 As DevComponents.Editors.ComboItem
    Friend WithEvents Item507 As DevComponents.Editors.ComboItem
    Friend WithEvents Item508 As DevComponents.Editors.ComboItem
    Friend WithEvents Item509 As DevComponents.Editors.ComboItem
    Friend WithEvents Item510 As DevComponents.Editors.ComboItem
    Friend WithEvents Item511 As DevComponents.Editors.ComboItem
    Friend WithEvents Item512 As DevComponents.Editors.ComboItem
    Friend WithEvents Item513 As DevComponents.Editors.ComboItem
    Friend WithEvents Item514 As DevComponents.Editors.ComboItem
    Friend WithEvents Item515 As DevComponents.Editors.ComboItem
    Friend WithEvents Item516 As DevComponents.Editors.ComboItem
    Friend WithEvents Item517 As DevComponents.Editors.ComboItem
    Friend WithEvents Item518 As DevComponents.Editors.ComboItem
    Friend WithEvents Item519 As DevComponents.Editors.ComboItem
    Friend WithEvents Item520 As DevComponents.Editors.ComboItem
    Friend WithEvents Item521 As DevComponents.Editors.ComboItem
    Friend WithEvents Item522 As DevComponents.Editors.ComboItem
    Friend WithEvents Item523 As DevComponents.Editors.ComboItem
    Friend WithEvents Item524 As DevComponents.Editors.ComboItem
    Friend WithEvents Item525 As DevComponents.Editors.ComboItem
    Friend WithEvents Item526 As DevComponents.Editors.ComboItem
    Friend WithEvents Item527 As DevComponents.Editors.ComboItem
    Friend WithEvents Item528 As DevComponents.Editors.ComboItem
    Friend WithEvents Item529 As DevComponents.Editors.ComboItem
    Friend WithEvents Item530 As DevComponents.Editors.ComboItem
    Friend WithEvents Item531 As DevComponents.Editors.ComboItem
    Friend WithEvents Item532 As DevComponents.Editors.ComboItem
    Friend WithEvents Item533 As DevComponents.Editors.ComboItem
    Friend WithEvents Item534 As DevComponents.Editors.ComboItem
    Friend WithEvents Item535 As DevComponents.Editors.ComboItem
    Friend WithEvents Item536 As DevComponents.Editors.ComboItem
    Friend WithEvents Item537 As DevComponents.Editors.ComboItem
    Friend WithEvents Item538 As DevComponents.Editors.ComboItem
    Friend WithEvents Item539 As DevComponents.Editors.ComboItem
    Friend WithEvents Item540 As DevComponents.Editors.ComboItem
    Friend WithEvents Item541 As DevComponents.Editors.ComboItem
    Friend WithEvents Item542 As DevComponents.Editors.ComboItem
    Friend WithEvents Item543 As DevComponents.Editors.ComboItem
    Friend WithEvents Item544 As DevComponents.Editors.ComboItem
    Friend WithEvents Item545 As DevComponents.Editors.ComboItem
    Friend WithEvents Item546 As DevComponents.Editors.ComboItem
    Friend WithEvents Item547 As DevComponents.Editors.ComboItem
    Friend WithEvents Item548 As DevComponents.Editors.ComboItem
    Friend WithEvents Item549 As DevComponents.Editors.ComboItem
    Friend WithEvents Item550 As DevComponents.Editors.ComboItem
    Friend WithEvents Item551 As DevComponents.Editors.ComboItem
    Friend WithEvents Item552 As DevComponents.Editors.ComboItem
    Friend WithEvents Item553 As DevComponents.Editors.ComboItem
    Friend WithEvents Item554 As DevComponents.Editors.ComboItem
    Friend WithEvents Item555 As DevComponents.Editors.ComboItem
    Friend WithEvents Item556 As DevComponents.Editors.ComboItem
    Friend WithEvents Item557 As DevComponents.Editors.ComboItem
    Friend WithEvents Item558 As DevComponents.Editors.ComboItem
    Friend WithEvents Item559 As DevComponents.Editors.ComboItem
    Friend WithEvents Item560 As DevComponents.Editors.ComboItem
    Friend WithEvents Item561 As DevComponents.Editors.ComboItem
    Friend WithEvents Item562 As DevComponents.Editors.ComboItem
    Friend WithEvents Item563 As DevComponents.Editors.ComboItem
    Friend WithEvents Item564 As DevComponents.Editors.ComboItem
    Friend WithEvents Item565 As DevComponents.Editors.ComboItem
    Friend WithEvents Item566 As DevComponents.Editors.ComboItem
    Friend WithEvents Item567 As DevComponents.Editors.ComboItem
    Friend WithEvents Item568 As DevComponents.Editors.ComboItem
    Friend WithEvents Item569 As DevComponents.Editors.ComboItem
    Friend WithEvents Item570 As DevComponents.Editors.ComboItem
    Friend WithEvents Item571 As DevComponents.Editors.ComboItem
    Friend WithEvents Item572 As DevComponents.Editors.ComboItem
    Friend WithEvents Item573 As DevComponents.Editors.ComboItem
    Friend WithEvents Item574 As DevComponents.Editors.ComboItem
    Friend WithEvents Item575 As DevComponents.Editors.ComboItem
    Friend WithEvents Item576 As DevComponents.Editors.ComboItem
    Friend WithEvents Item577 As DevComponents.Editors.ComboItem
    Friend WithEvents Item578 As DevComponents.Editors.ComboItem
    Friend WithEvents Item579 As DevComponents.Editors.ComboItem
    Friend WithEvents Item580 As DevComponents.Editors.ComboItem
    Friend WithEvents Item581 As DevComponents.Editors.ComboItem
    Friend WithEvents Item582 As DevComponents.Editors.ComboItem
    Friend WithEvents Item583 As DevComponents.Editors.ComboItem
    Friend WithEvents Item584 As DevComponents.Editors.ComboItem
    Friend WithEvents Item585 As DevComponents.Editors.ComboItem
    Friend WithEvents Item586 As DevComponents.Editors.ComboItem
    Friend WithEvents Item587 As DevComponents.Editors.ComboItem
    Friend WithEvents Item588 As DevComponents.Editors.ComboItem
    Friend WithEvents Item589 As DevComponents.Editors.ComboItem
    Friend WithEvents Item590 As DevComponents.Editors.ComboItem
    Friend WithEvents Item591 As DevComponents.Editors.ComboItem
    Friend WithEvents Item592 As DevComponents.Editors.ComboItem
    Friend WithEvents Item593 As DevComponents.Editors.ComboItem
    Friend WithEvents Item594 As DevComponents.Editors.ComboItem
    Friend WithEvents Item595 As DevComponents.Editors.ComboItem
    Friend WithEvents Item596 As DevComponents.Editors.ComboItem
    Friend WithEvents Item597 As DevComponents.Editors.ComboItem
    Friend WithEvents Item598 As DevComponents.Editors.ComboItem
    Friend WithEvents Item599 As DevComponents.Editors.ComboItem
    Friend WithEvents Item600 As DevComponents.Editors.ComboItem
    Friend WithEvents Item601 As DevComponents.Editors.ComboItem
    Friend WithEvents Item602 As DevComponents.Editors.ComboItem
    Friend WithEvents Item603 As DevComponents.Editors.ComboItem
    Friend WithEvents Item604 As DevComponents.Editors.ComboItem
    Friend WithEvents Item605 As DevComponents.Editors.ComboItem
    Friend WithEvents Item606 As DevComponents.Editors.ComboItem
    Friend WithEvents Item607 As DevComponents.Editors.ComboItem
    Friend WithEvents Item608 As DevComponents.Editors.ComboItem
    Friend WithEvents Item609 As DevComponents.Editors.ComboItem
    Friend WithEvents Item610 As DevComponents.Editors.ComboItem
    Friend WithEvents Item611 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDepartment As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtJobTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents drpType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Item_POP3 As DevComponents.Editors.ComboItem
    Friend WithEvents Item_SMTP As DevComponents.Editors.ComboItem
    Friend WithEvents Item_Others As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
End Class
