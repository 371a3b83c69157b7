' Stand-in for Microsoft Word's object model (Microsoft.Office.Interop.Word): the constants the
' add-in names. Only the members that the add-in's files use exist.
Namespace Microsoft.Office.Interop.Word

    Public Enum WdUnits
        wdCharacter = 1
        wdWord = 2
        wdParagraph = 4
        wdLine = 5
        wdStory = 6
    End Enum

    Public Enum WdMovementType
        wdMove = 0
        wdExtend = 1
    End Enum

    Public Enum WdInformation
        wdActiveEndAdjustedPageNumber = 1
        wdActiveEndPageNumber = 3
        wdNumberOfPagesInDocument = 4
        wdHorizontalPositionRelativeToPage = 5
        wdVerticalPositionRelativeToPage = 6
        wdHorizontalPositionRelativeToTextBoundary = 7
        wdFirstCharacterLineNumber = 10
    End Enum

    Public Enum WdStatistic
        wdStatisticLines = 1
    End Enum

    Public Enum WdCollapseDirection
        wdCollapseEnd = 0
        wdCollapseStart = 1
    End Enum

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
        wdAlignParagraphJustify = 3
    End Enum

    Public Enum WdBorderType
        wdBorderTop = -1
        wdBorderLeft = -2
        wdBorderBottom = -3
        wdBorderRight = -4
        wdBorderHorizontal = -5
    End Enum

    Public Enum WdLineStyle
        wdLineStyleNone = 0
        wdLineStyleSingle = 1
    End Enum

    Public Enum WdLineWidth
        wdLineWidth050pt = 4
    End Enum

    Public Enum WdColor
        wdColorAutomatic = -16777216
        wdColorRed = 255
        wdColorBlue = 16711680
    End Enum

    Public Enum WdGoToItem
        wdGoToPage = 1
        wdGoToLine = 3
    End Enum

    Public Enum WdGoToDirection
        wdGoToLast = -1
        wdGoToAbsolute = 1
        wdGoToNext = 2
        wdGoToPrevious = 3
    End Enum

    Public Enum WdReplace
        wdReplaceNone = 0
        wdReplaceOne = 1
        wdReplaceAll = 2
    End Enum

    Public Enum WdNumberType
        wdNumberParagraph = 1
    End Enum

    Public Enum WdViewType
        wdNormalView = 1
        wdPrintView = 3
    End Enum

    Public Enum WdRevisionsView
        wdRevisionsViewFinal = 0
        wdRevisionsViewOriginal = 1
    End Enum

    Public Enum WdBreakType
        wdPageBreak = 7
    End Enum

    Public Enum WdOrientation
        wdOrientPortrait = 0
        wdOrientLandscape = 1
    End Enum

    Public Enum WdPaperTray
        wdPrinterAutomaticSheetFeed = 7
    End Enum

    Public Enum WdSectionStart
        wdSectionNewPage = 2
    End Enum

    Public Enum WdVerticalAlignment
        wdAlignVerticalTop = 0
    End Enum

    Public Enum WdGutterStyle
        wdGutterPosLeft = 0
    End Enum

    Public Enum WdUnderline
        wdUnderlineNone = 0
        wdUnderlineSingle = 1
    End Enum

    Public Enum WdLineSpacing
        wdLineSpaceSingle = 0
    End Enum

    Public Enum WdPrintOutRange
        wdPrintAllDocument = 0
        wdPrintRangeOfPages = 4
    End Enum

    Public Enum WdPrintOutItem
        wdPrintDocumentContent = 0
    End Enum

    Public Enum WdPrintOutPages
        wdPrintAllPages = 0
    End Enum

    Public Enum WdWordDialog
        wdDialogFilePrintSetup = 97
    End Enum

End Namespace

' Stand-in for the Office core library (Microsoft.Office.Core): the constants and the command bars
' that the add-in uses.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoFalse = 0
        msoTrue = -1
    End Enum

    Public Enum MsoTextOrientation
        msoTextOrientationHorizontal = 1
    End Enum

    Public Enum MsoLineDashStyle
        msoLineSolid = 1
    End Enum

    Public Enum MsoLineStyle
        msoLineSingle = 1
    End Enum

End Namespace
