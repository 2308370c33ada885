' Stand-in for DevExpress.XtraRichEdit.UI: the rich edit bar and ribbon items, bar, page group and
' bar controller the designers place. They are plain bar items (DevExpress.XtraBars bases) that keep
' what the designers set; the editor itself is driven from code.
Namespace DevExpress.XtraRichEdit.UI
    ''' <summary>Holds the bar items and the editor they belong to.</summary>
    Public Class RichEditBarController
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Public ReadOnly Property BarItems As New List(Of DevExpress.XtraBars.BarItem)
        ''' <summary>
        ''' Here Control only stores the editor. In DevExpress, setting it on the controller also
        ''' binds the controller's bar items to that editor's commands.
        ''' </summary>
        Public Property Control As RichEditControl
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub. At the end of initialization,
        ''' DevExpress's controller connects its items to the editor.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class CommonBar : Inherits DevExpress.XtraBars.Bar
        ''' <summary>
        ''' Like the controller's property, this only stores the editor; DevExpress's bar uses it to
        ''' link its items to that editor.
        ''' </summary>
        Public Property Control As RichEditControl
    End Class
    Public Class CommonRibbonPageGroup : Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup : End Class
    Public Class FileRibbonPage : Inherits DevExpress.XtraBars.Ribbon.RibbonPage : End Class
    ''' <summary>
    ''' The item classes here add nothing to their bar item bases, so clicking one runs no command
    ''' on the editor and its state never follows the selection. DevExpress's rich edit items run
    ''' the matching editor command, such as bold or paste, and update their checked or enabled
    ''' state from the editor.
    ''' </summary>
    Public Class ChangeFontNameItem : Inherits DevExpress.XtraBars.BarEditItem : End Class
    Public Class ChangeFontSizeItem : Inherits DevExpress.XtraBars.BarEditItem : End Class
    Public Class ChangeStyleItem : Inherits DevExpress.XtraBars.BarEditItem : End Class
    Public Class ChangeParagraphLineSpacingItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class ChangeSectionColumnsItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class ChangeSectionLineNumberingItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class ChangeSectionPageMarginsItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class ChangeSectionPageOrientationItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class ChangeSectionPaperKindItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class ChangeTextCaseItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class InsertBreakItem : Inherits DevExpress.XtraBars.BarSubItem : End Class
    Public Class ToggleBulletedListItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontBoldItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontDoubleStrikeoutItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontDoubleUnderlineItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontItalicItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontStrikeoutItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontSubscriptItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontSuperscriptItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleFontUnderlineItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleMultiLevelListItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleNumberingListItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentCenterItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentJustifyItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentLeftItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleParagraphAlignmentRightItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleParagraphSuppressLineNumbersItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleShowWhitespaceItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleTextCaseItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class ToggleViewMergedDataItem : Inherits DevExpress.XtraBars.BarCheckItem : End Class
    Public Class AddSpacingAfterParagraphItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class AddSpacingBeforeParagraphItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ChangeFontBackColorItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ChangeFontColorItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ChangePageColorItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ChangeParagraphBackColorItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ClearFormattingItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class CopyItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class CutItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class DecreaseIndentItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class EditPageFooterItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class EditPageHeaderItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class FileNewItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class FileOpenItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class FileSaveAsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class FileSaveItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class FindItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class FontSizeDecreaseItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class FontSizeIncreaseItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class IncreaseIndentItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertBookmarkItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertColumnBreakItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertFloatingPictureItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertHyperlinkItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertMergeFieldItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertPageBreakItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertPageCountItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertPageNumberItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertPictureItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertSectionBreakEvenPageItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertSectionBreakNextPageItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertSectionBreakOddPageItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertSymbolItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertTableItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class InsertTextBoxItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class MakeTextLowerCaseItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class MakeTextUpperCaseItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class PasteItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class PasteSpecialItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class PrintItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class QuickPrintItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class RedoItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class RemoveSpacingAfterParagraphItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class RemoveSpacingBeforeParagraphItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ReplaceItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetDoubleParagraphSpacingItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetLandscapePageOrientationItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetModerateSectionPageMarginsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetNarrowSectionPageMarginsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetNormalSectionPageMarginsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetPortraitPageOrientationItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSectionLineNumberingContinuousItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSectionLineNumberingNoneItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSectionLineNumberingRestartNewPageItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSectionLineNumberingRestartNewSectionItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSectionOneColumnItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSectionThreeColumnsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSectionTwoColumnsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSesquialteralParagraphSpacingItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetSingleParagraphSpacingItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class SetWideSectionPageMarginsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowAllFieldCodesItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowAllFieldResultsItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowColumnsSetupFormItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowEditStyleFormItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowFontFormItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowLineNumberingFormItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowLineSpacingFormItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowPageMarginsSetupFormItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class ShowParagraphFormItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
    Public Class UndoItem : Inherits DevExpress.XtraBars.BarButtonItem : End Class
End Namespace
