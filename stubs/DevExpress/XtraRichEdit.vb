' Stand-in for the rich-text editor's command bar items (DevExpress.XtraRichEdit.UI and its design-time
' repository items) that Form2 registers with its bar manager but never shows: each is an empty
' subclass of RichEditItem, which holds what the designer sets.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>
    ''' Empty in this stub. The library's controller is tied to a rich edit control and drives the
    ''' commands of the bar items registered with it, while this one has no control and does nothing
    ''' with its items.
    ''' </summary>
    Public Class RichEditBarController
        Inherits DevExpress.XtraBars.Commands.CommandBarController
    End Class

    ''' <summary>
    ''' Every item here derives from this one plain BarItem base, which carries all the properties
    ''' the designer sets. In the library, the items derive from separate button, check, edit,
    ''' sub-menu and gallery bases, and clicking one runs its rich edit command. None of these items
    ''' run anything.
    ''' </summary>
    Public Class RichEditItem
        Inherits BarItem
        ''' <summary>
        ''' Only stored here. In the library, an edit item shows this repository editor on the bar,
        ''' but setting it here changes nothing that is displayed.
        ''' </summary>
        Public Property Edit As RepositoryItem
        Public Property EditWidth As Integer
        Public Property OutlineLevel As Integer
        Public Property CheckBoxVisibility As CheckBoxVisibility
        Public Property CurrentItem As Object
        Public Property DeleteItemLink As Object
        Public Property ModifyItemLink As Object
        Public Property NewItemLink As Object
        Public Property PopupGallery As Object
        Public ReadOnly Property Gallery As New DevExpress.XtraBars.Ribbon.BarGallery
        ''' <summary>
        ''' A plain list that only holds what is added to it. In the library, sub-menu and gallery
        ''' items use these entries to rebuild their links to other items.
        ''' </summary>
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    Public Class AddParagraphsToTableOfContentItem : Inherits RichEditItem : End Class
    Public Class AddSpacingAfterParagraphItem : Inherits RichEditItem : End Class
    Public Class AddSpacingBeforeParagraphItem : Inherits RichEditItem : End Class
    Public Class CapitalizeEachWordCaseItem : Inherits RichEditItem : End Class
    Public Class ChangeCommentItem : Inherits RichEditItem : End Class
    Public Class ChangeFloatingObjectAlignmentItem : Inherits RichEditItem : End Class
    Public Class ChangeFloatingObjectFillColorItem : Inherits RichEditItem : End Class
    Public Class ChangeFloatingObjectOutlineColorItem : Inherits RichEditItem : End Class
    Public Class ChangeFloatingObjectOutlineWeightItem : Inherits RichEditItem : End Class
    Public Class ChangeFloatingObjectTextWrapTypeItem : Inherits RichEditItem : End Class
    Public Class ChangeFontBackColorItem : Inherits RichEditItem : End Class
    Public Class ChangeFontColorItem : Inherits RichEditItem : End Class
    Public Class ChangeFontNameItem : Inherits RichEditItem : End Class
    Public Class ChangeFontSizeItem : Inherits RichEditItem : End Class
    Public Class ChangeLanguageItem : Inherits RichEditItem : End Class
    Public Class ChangePageColorItem : Inherits RichEditItem : End Class
    Public Class ChangeParagraphBackColorItem : Inherits RichEditItem : End Class
    Public Class ChangeParagraphLineSpacingItem : Inherits RichEditItem : End Class
    Public Class ChangeRangeEditingPermissionsItem : Inherits RichEditItem : End Class
    Public Class ChangeSectionColumnsItem : Inherits RichEditItem : End Class
    Public Class ChangeSectionLineNumberingItem : Inherits RichEditItem : End Class
    Public Class ChangeSectionPageMarginsItem : Inherits RichEditItem : End Class
    Public Class ChangeSectionPageOrientationItem : Inherits RichEditItem : End Class
    Public Class ChangeSectionPaperKindItem : Inherits RichEditItem : End Class
    Public Class ChangeStyleItem : Inherits RichEditItem : End Class
    Public Class ChangeTableBorderColorItem : Inherits RichEditItem : End Class
    Public Class ChangeTableBorderLineStyleItem : Inherits RichEditItem : End Class
    Public Class ChangeTableBorderLineWeightItem : Inherits RichEditItem : End Class
    Public Class ChangeTableBordersItem : Inherits RichEditItem : End Class
    Public Class ChangeTableCellsShadingItem : Inherits RichEditItem : End Class
    Public Class ChangeTextCaseItem : Inherits RichEditItem : End Class
    Public Class CheckSpellingItem : Inherits RichEditItem : End Class
    Public Class ClearFormattingItem : Inherits RichEditItem : End Class
    Public Class ClosePageHeaderFooterItem : Inherits RichEditItem : End Class
    Public Class CopyItem : Inherits RichEditItem : End Class
    Public Class CutItem : Inherits RichEditItem : End Class
    Public Class DecreaseIndentItem : Inherits RichEditItem : End Class
    Public Class DeleteTableColumnsItem : Inherits RichEditItem : End Class
    Public Class DeleteTableElementsItem : Inherits RichEditItem : End Class
    Public Class DeleteTableItem : Inherits RichEditItem : End Class
    Public Class DeleteTableRowsItem : Inherits RichEditItem : End Class
    Public Class EditPageFooterItem : Inherits RichEditItem : End Class
    Public Class EditPageHeaderItem : Inherits RichEditItem : End Class
    Public Class FileNewItem : Inherits RichEditItem : End Class
    Public Class FileOpenItem : Inherits RichEditItem : End Class
    Public Class FileSaveAsItem : Inherits RichEditItem : End Class
    Public Class FileSaveItem : Inherits RichEditItem : End Class
    Public Class FindItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectBringForwardItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectBringForwardSubItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectBringInFrontOfTextItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectBringToFrontItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectSendBackwardItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectSendBackwardSubItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectSendBehindTextItem : Inherits RichEditItem : End Class
    Public Class FloatingObjectSendToBackItem : Inherits RichEditItem : End Class
    Public Class FontSizeDecreaseItem : Inherits RichEditItem : End Class
    Public Class FontSizeIncreaseItem : Inherits RichEditItem : End Class
    Public Class GalleryChangeTableStyleItem : Inherits RichEditItem : End Class
    Public Class GoToNextHeaderFooterItem : Inherits RichEditItem : End Class
    Public Class GoToPageFooterItem : Inherits RichEditItem : End Class
    Public Class GoToPageHeaderItem : Inherits RichEditItem : End Class
    Public Class GoToPreviousHeaderFooterItem : Inherits RichEditItem : End Class
    Public Class IncreaseIndentItem : Inherits RichEditItem : End Class
    Public Class InsertBookmarkItem : Inherits RichEditItem : End Class
    Public Class InsertBreakItem : Inherits RichEditItem : End Class
    Public Class InsertCaptionPlaceholderItem : Inherits RichEditItem : End Class
    Public Class InsertColumnBreakItem : Inherits RichEditItem : End Class
    Public Class InsertEquationsCaptionItems : Inherits RichEditItem : End Class
    Public Class InsertFiguresCaptionItems : Inherits RichEditItem : End Class
    Public Class InsertFloatingPictureItem : Inherits RichEditItem : End Class
    Public Class InsertHyperlinkItem : Inherits RichEditItem : End Class
    Public Class InsertMergeFieldItem : Inherits RichEditItem : End Class
    Public Class InsertPageBreakItem : Inherits RichEditItem : End Class
    Public Class InsertPageBreakItem2 : Inherits RichEditItem : End Class
    Public Class InsertPageCountItem : Inherits RichEditItem : End Class
    Public Class InsertPageNumberItem : Inherits RichEditItem : End Class
    Public Class InsertPictureItem : Inherits RichEditItem : End Class
    Public Class InsertSectionBreakEvenPageItem : Inherits RichEditItem : End Class
    Public Class InsertSectionBreakNextPageItem : Inherits RichEditItem : End Class
    Public Class InsertSectionBreakOddPageItem : Inherits RichEditItem : End Class
    Public Class InsertSymbolItem : Inherits RichEditItem : End Class
    Public Class InsertTableColumnToLeftItem : Inherits RichEditItem : End Class
    Public Class InsertTableColumnToRightItem : Inherits RichEditItem : End Class
    Public Class InsertTableItem : Inherits RichEditItem : End Class
    Public Class InsertTableOfContentsItem : Inherits RichEditItem : End Class
    Public Class InsertTableOfEquationsItems : Inherits RichEditItem : End Class
    Public Class InsertTableOfFiguresItems : Inherits RichEditItem : End Class
    Public Class InsertTableOfFiguresPlaceholderItem : Inherits RichEditItem : End Class
    Public Class InsertTableOfTablesItems : Inherits RichEditItem : End Class
    Public Class InsertTableRowAboveItem : Inherits RichEditItem : End Class
    Public Class InsertTableRowBelowItem : Inherits RichEditItem : End Class
    Public Class InsertTablesCaptionItems : Inherits RichEditItem : End Class
    Public Class InsertTextBoxItem : Inherits RichEditItem : End Class
    Public Class MakeTextLowerCaseItem : Inherits RichEditItem : End Class
    Public Class MakeTextUpperCaseItem : Inherits RichEditItem : End Class
    Public Class MergeTableCellsItem : Inherits RichEditItem : End Class
    Public Class PasteItem : Inherits RichEditItem : End Class
    Public Class PasteSpecialItem : Inherits RichEditItem : End Class
    Public Class PrintItem : Inherits RichEditItem : End Class
    Public Class PrintPreviewItem : Inherits RichEditItem : End Class
    Public Class ProtectDocumentItem : Inherits RichEditItem : End Class
    Public Class QuickPrintItem : Inherits RichEditItem : End Class
    Public Class RedoItem : Inherits RichEditItem : End Class
    Public Class RemoveSpacingAfterParagraphItem : Inherits RichEditItem : End Class
    Public Class RemoveSpacingBeforeParagraphItem : Inherits RichEditItem : End Class
    Public Class ReplaceItem : Inherits RichEditItem : End Class
    Public Class ResetTableCellsAllBordersItem : Inherits RichEditItem : End Class
    Public Class ReviewersItem : Inherits RichEditItem : End Class
    Public Class ReviewingPaneItem : Inherits RichEditItem : End Class
    Public Class SelectTableCellItem : Inherits RichEditItem : End Class
    Public Class SelectTableColumnItem : Inherits RichEditItem : End Class
    Public Class SelectTableElementsItem : Inherits RichEditItem : End Class
    Public Class SelectTableItem : Inherits RichEditItem : End Class
    Public Class SelectTableRowItem : Inherits RichEditItem : End Class
    Public Class SetDoubleParagraphSpacingItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectBehindTextWrapTypeItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectBottomCenterAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectBottomLeftAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectBottomRightAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectInFrontOfTextWrapTypeItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectMiddleCenterAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectMiddleLeftAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectMiddleRightAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectSquareTextWrapTypeItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectThroughTextWrapTypeItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectTightTextWrapTypeItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectTopAndBottomTextWrapTypeItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectTopCenterAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectTopLeftAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetFloatingObjectTopRightAlignmentItem : Inherits RichEditItem : End Class
    Public Class SetLandscapePageOrientationItem : Inherits RichEditItem : End Class
    Public Class SetModerateSectionPageMarginsItem : Inherits RichEditItem : End Class
    Public Class SetNarrowSectionPageMarginsItem : Inherits RichEditItem : End Class
    Public Class SetNormalSectionPageMarginsItem : Inherits RichEditItem : End Class
    Public Class SetParagraphHeadingLevelItem : Inherits RichEditItem : End Class
    Public Class SetPortraitPageOrientationItem : Inherits RichEditItem : End Class
    Public Class SetSectionLineNumberingContinuousItem : Inherits RichEditItem : End Class
    Public Class SetSectionLineNumberingNoneItem : Inherits RichEditItem : End Class
    Public Class SetSectionLineNumberingRestartNewPageItem : Inherits RichEditItem : End Class
    Public Class SetSectionLineNumberingRestartNewSectionItem : Inherits RichEditItem : End Class
    Public Class SetSectionOneColumnItem : Inherits RichEditItem : End Class
    Public Class SetSectionThreeColumnsItem : Inherits RichEditItem : End Class
    Public Class SetSectionTwoColumnsItem : Inherits RichEditItem : End Class
    Public Class SetSesquialteralParagraphSpacingItem : Inherits RichEditItem : End Class
    Public Class SetSingleParagraphSpacingItem : Inherits RichEditItem : End Class
    Public Class SetWideSectionPageMarginsItem : Inherits RichEditItem : End Class
    Public Class ShowAllFieldCodesItem : Inherits RichEditItem : End Class
    Public Class ShowAllFieldResultsItem : Inherits RichEditItem : End Class
    Public Class ShowColumnsSetupFormItem : Inherits RichEditItem : End Class
    Public Class ShowDeleteTableCellsFormItem : Inherits RichEditItem : End Class
    Public Class ShowEditStyleFormItem : Inherits RichEditItem : End Class
    Public Class ShowFontFormItem : Inherits RichEditItem : End Class
    Public Class ShowInsertTableCellsFormItem : Inherits RichEditItem : End Class
    Public Class ShowLineNumberingFormItem : Inherits RichEditItem : End Class
    Public Class ShowLineSpacingFormItem : Inherits RichEditItem : End Class
    Public Class ShowPageMarginsSetupFormItem : Inherits RichEditItem : End Class
    Public Class ShowParagraphFormItem : Inherits RichEditItem : End Class
    Public Class ShowSplitTableCellsForm : Inherits RichEditItem : End Class
    Public Class ShowTableOptionsFormItem : Inherits RichEditItem : End Class
    Public Class ShowTablePropertiesFormItem : Inherits RichEditItem : End Class
    Public Class SplitTableItem : Inherits RichEditItem : End Class
    Public Class SwitchToDraftViewItem : Inherits RichEditItem : End Class
    Public Class SwitchToPrintLayoutViewItem : Inherits RichEditItem : End Class
    Public Class SwitchToSimpleViewItem : Inherits RichEditItem : End Class
    Public Class ToggleBandedColumnsItem : Inherits RichEditItem : End Class
    Public Class ToggleBandedRowsItem : Inherits RichEditItem : End Class
    Public Class ToggleBulletedListItem : Inherits RichEditItem : End Class
    Public Class ToggleDifferentFirstPageItem : Inherits RichEditItem : End Class
    Public Class ToggleDifferentOddAndEvenPagesItem : Inherits RichEditItem : End Class
    Public Class ToggleFirstColumnItem : Inherits RichEditItem : End Class
    Public Class ToggleFirstRowItem : Inherits RichEditItem : End Class
    Public Class ToggleFontBoldItem : Inherits RichEditItem : End Class
    Public Class ToggleFontDoubleStrikeoutItem : Inherits RichEditItem : End Class
    Public Class ToggleFontDoubleUnderlineItem : Inherits RichEditItem : End Class
    Public Class ToggleFontItalicItem : Inherits RichEditItem : End Class
    Public Class ToggleFontStrikeoutItem : Inherits RichEditItem : End Class
    Public Class ToggleFontSubscriptItem : Inherits RichEditItem : End Class
    Public Class ToggleFontSuperscriptItem : Inherits RichEditItem : End Class
    Public Class ToggleFontUnderlineItem : Inherits RichEditItem : End Class
    Public Class ToggleLastColumnItem : Inherits RichEditItem : End Class
    Public Class ToggleLastRowItem : Inherits RichEditItem : End Class
    Public Class ToggleLinkToPreviousItem : Inherits RichEditItem : End Class
    Public Class ToggleMultiLevelListItem : Inherits RichEditItem : End Class
    Public Class ToggleNumberingListItem : Inherits RichEditItem : End Class
    Public Class ToggleParagraphAlignmentCenterItem : Inherits RichEditItem : End Class
    Public Class ToggleParagraphAlignmentJustifyItem : Inherits RichEditItem : End Class
    Public Class ToggleParagraphAlignmentLeftItem : Inherits RichEditItem : End Class
    Public Class ToggleParagraphAlignmentRightItem : Inherits RichEditItem : End Class
    Public Class ToggleParagraphSuppressLineNumbersItem : Inherits RichEditItem : End Class
    Public Class ToggleShowHorizontalRulerItem : Inherits RichEditItem : End Class
    Public Class ToggleShowTableGridLinesItem : Inherits RichEditItem : End Class
    Public Class ToggleShowVerticalRulerItem : Inherits RichEditItem : End Class
    Public Class ToggleShowWhitespaceItem : Inherits RichEditItem : End Class
    Public Class ToggleTableAutoFitContentsItem : Inherits RichEditItem : End Class
    Public Class ToggleTableAutoFitItem : Inherits RichEditItem : End Class
    Public Class ToggleTableAutoFitWindowItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsAllBordersItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsBottomBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsBottomCenterAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsBottomLeftAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsBottomRightAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsInsideBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsInsideHorizontalBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsInsideVerticalBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsLeftBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsMiddleCenterAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsMiddleLeftAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsMiddleRightAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsOutsideBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsRightBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsTopBorderItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsTopCenterAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsTopLeftAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableCellsTopRightAlignmentItem : Inherits RichEditItem : End Class
    Public Class ToggleTableFixedColumnWidthItem : Inherits RichEditItem : End Class
    Public Class ToggleTextCaseItem : Inherits RichEditItem : End Class
    Public Class ToggleViewMergedDataItem : Inherits RichEditItem : End Class
    Public Class UndoItem : Inherits RichEditItem : End Class
    Public Class UnprotectDocumentItem : Inherits RichEditItem : End Class
    Public Class UpdateTableOfContentsItem : Inherits RichEditItem : End Class
    Public Class UpdateTableOfFiguresItem : Inherits RichEditItem : End Class
    Public Class ZoomInItem : Inherits RichEditItem : End Class
    Public Class ZoomOutItem : Inherits RichEditItem : End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Design
    ''' <summary>
    ''' Control is typed Object here and never read by the stub. In the library, these repository
    ''' items are typed to the rich edit control they serve.
    ''' </summary>
    Public Class RichEditRepositoryItem
        Inherits RepositoryItemButtonEdit
        Public Property Control As Object
    End Class

    Public Class RepositoryItemRichEditFontSizeEdit : Inherits RichEditRepositoryItem : End Class
    Public Class RepositoryItemRichEditStyleEdit : Inherits RichEditRepositoryItem : End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Forms.Design
    Public Class RepositoryItemBorderLineStyle : Inherits DevExpress.XtraRichEdit.Design.RichEditRepositoryItem : End Class
    Public Class RepositoryItemBorderLineWeight : Inherits DevExpress.XtraRichEdit.Design.RichEditRepositoryItem : End Class
    Public Class RepositoryItemFloatingObjectOutlineWeight : Inherits DevExpress.XtraRichEdit.Design.RichEditRepositoryItem : End Class
End Namespace
