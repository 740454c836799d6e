// Stand-in for Microsoft.Office.Interop.Word: the Wd enums the project names, with the values of
// the public Word object model (full member lists where the project lists or saves them).
namespace Microsoft.Office.Interop.Word
{
    public enum WdAnimation { wdAnimationNone = 0, wdAnimationLasVegasLights = 1, wdAnimationBlinkingBackground = 2, wdAnimationSparkleText = 3, wdAnimationMarchingBlackAnts = 4, wdAnimationMarchingRedAnts = 5, wdAnimationShimmer = 6 }
    public enum WdBaselineAlignment { wdBaselineAlignTop = 0, wdBaselineAlignCenter = 1, wdBaselineAlignBaseline = 2, wdBaselineAlignFarEast50 = 3, wdBaselineAlignAuto = 4 }
    public enum WdBorderType { wdBorderTop = -1, wdBorderLeft = -2, wdBorderBottom = -3, wdBorderRight = -4, wdBorderHorizontal = -5, wdBorderVertical = -6, wdBorderDiagonalDown = -7, wdBorderDiagonalUp = -8 }
    public enum WdBreakType { wdSectionBreakNextPage = 2, wdSectionBreakContinuous = 3, wdSectionBreakEvenPage = 4, wdSectionBreakOddPage = 5, wdLineBreak = 6, wdPageBreak = 7, wdColumnBreak = 8, wdLineBreakClearLeft = 9, wdLineBreakClearRight = 10, wdTextWrappingBreak = 11 }
    public enum WdBuildingBlockTypes
    {
        wdTypeQuickParts = 1, wdTypeCoverPage = 2, wdTypeEquations = 3, wdTypeFooters = 4, wdTypeHeaders = 5, wdTypePageNumber = 6,
        wdTypeTables = 7, wdTypeWatermarks = 8, wdTypeAutoText = 9, wdTypeTextBox = 10, wdTypePageNumberTop = 11,
        wdTypePageNumberBottom = 12, wdTypePageNumberPage = 13, wdTypeTableOfContents = 14, wdTypeCustomQuickParts = 15,
        wdTypeCustomCoverPage = 16, wdTypeCustomEquations = 17, wdTypeCustomFooters = 18, wdTypeCustomHeaders = 19,
        wdTypeCustomPageNumber = 20, wdTypeCustomTables = 21, wdTypeCustomWatermarks = 22, wdTypeCustomAutoText = 23,
        wdTypeCustomTextBox = 24, wdTypeCustomPageNumberTop = 25, wdTypeCustomPageNumberBottom = 26,
        wdTypeCustomPageNumberPage = 27, wdTypeCustomTableOfContents = 28, wdTypeCustom1 = 29, wdTypeCustom2 = 30,
        wdTypeCustom3 = 31, wdTypeCustom4 = 32, wdTypeCustom5 = 33, wdTypeBibliography = 34, wdTypeCustomBibliography = 35
    }
    public enum WdBuiltInProperty
    {
        wdPropertyTitle = 1, wdPropertySubject = 2, wdPropertyAuthor = 3, wdPropertyKeywords = 4, wdPropertyComments = 5,
        wdPropertyTemplate = 6, wdPropertyLastAuthor = 7, wdPropertyRevision = 8, wdPropertyAppName = 9,
        wdPropertyTimeLastPrinted = 10, wdPropertyTimeCreated = 11, wdPropertyTimeLastSaved = 12, wdPropertyVBATotalEdit = 13,
        wdPropertyPages = 14, wdPropertyWords = 15, wdPropertyCharacters = 16, wdPropertySecurity = 17, wdPropertyCategory = 18,
        wdPropertyFormat = 19, wdPropertyManager = 20, wdPropertyCompany = 21, wdPropertyBytes = 22, wdPropertyLines = 23,
        wdPropertyParas = 24, wdPropertySlides = 25, wdPropertyNotes = 26, wdPropertyHiddenSlides = 27, wdPropertyMMClips = 28,
        wdPropertyHyperlinkBase = 29, wdPropertyCharsWSpaces = 30
    }
    public enum WdCaptionNumberStyle
    {
        wdCaptionNumberStyleArabic = 0, wdCaptionNumberStyleUppercaseRoman = 1, wdCaptionNumberStyleLowercaseRoman = 2,
        wdCaptionNumberStyleUppercaseLetter = 3, wdCaptionNumberStyleLowercaseLetter = 4, wdCaptionNumberStyleKanji = 10,
        wdCaptionNumberStyleKanjiDigit = 11, wdCaptionNumberStyleArabicFullWidth = 14, wdCaptionNumberStyleKanjiTraditional = 16,
        wdCaptionNumberStyleNumberInCircle = 18, wdCaptionNumberStyleGanada = 24, wdCaptionNumberStyleChosung = 25,
        wdCaptionNumberStyleZodiac1 = 30, wdCaptionNumberStyleZodiac2 = 31, wdCaptionNumberStyleTradChinNum2 = 34,
        wdCaptionNumberStyleTradChinNum3 = 35, wdCaptionNumberStyleSimpChinNum2 = 38, wdCaptionNumberStyleSimpChinNum3 = 39,
        wdCaptionNumberStyleHanjaRead = 41, wdCaptionNumberStyleHanjaReadDigit = 42, wdCaptionNumberStyleHebrewLetter1 = 45,
        wdCaptionNumberStyleArabicLetter1 = 46, wdCaptionNumberStyleHebrewLetter2 = 47, wdCaptionNumberStyleArabicLetter2 = 48,
        wdCaptionNumberStyleHindiLetter1 = 49, wdCaptionNumberStyleHindiLetter2 = 50, wdCaptionNumberStyleHindiArabic = 51,
        wdCaptionNumberStyleHindiCardinalText = 52, wdCaptionNumberStyleThaiLetter = 53, wdCaptionNumberStyleThaiArabic = 54,
        wdCaptionNumberStyleThaiCardinalText = 55, wdCaptionNumberStyleVietCardinalText = 56
    }
    public enum WdCollapseDirection { wdCollapseEnd = 0, wdCollapseStart = 1 }
    public enum WdColor
    {
        wdColorAutomatic = -16777216, wdColorBlack = 0, wdColorBlue = 16711680, wdColorTurquoise = 16776960,
        wdColorBrightGreen = 65280, wdColorPink = 16711935, wdColorRed = 255, wdColorYellow = 65535, wdColorWhite = 16777215,
        wdColorDarkBlue = 8388608, wdColorTeal = 8421376, wdColorGreen = 32768, wdColorViolet = 8388736, wdColorDarkRed = 128,
        wdColorDarkYellow = 32896, wdColorBrown = 13209, wdColorOliveGreen = 13107, wdColorDarkGreen = 13056,
        wdColorDarkTeal = 6697728, wdColorIndigo = 10040115, wdColorOrange = 26367, wdColorBlueGray = 10053222,
        wdColorLightOrange = 39423, wdColorLime = 52377, wdColorSeaGreen = 6723891, wdColorAqua = 13421619,
        wdColorLightBlue = 16737843, wdColorGold = 52479, wdColorSkyBlue = 16763904, wdColorPlum = 6697881,
        wdColorRose = 13408767, wdColorTan = 10079487, wdColorLightYellow = 10092543, wdColorLightGreen = 13434828,
        wdColorLightTurquoise = 16777164, wdColorPaleBlue = 16764057, wdColorLavender = 16751052,
        wdColorGray05 = 15987699, wdColorGray10 = 15132390, wdColorGray125 = 14737632, wdColorGray15 = 14277081,
        wdColorGray20 = 13421772, wdColorGray25 = 12632256, wdColorGray30 = 11776947, wdColorGray35 = 10921638,
        wdColorGray375 = 10526880, wdColorGray40 = 10066329, wdColorGray45 = 9211020, wdColorGray50 = 8421504,
        wdColorGray55 = 7566195, wdColorGray60 = 6710886, wdColorGray625 = 6316128, wdColorGray65 = 5855577,
        wdColorGray70 = 5000268, wdColorGray75 = 4210752, wdColorGray80 = 3355443, wdColorGray85 = 2500134,
        wdColorGray875 = 2105376, wdColorGray90 = 1644825, wdColorGray95 = 789516
    }
    public enum WdColorIndex
    {
        wdByAuthor = -1, wdAuto = 0, wdNoHighlight = 0, wdBlack = 1, wdBlue = 2, wdTurquoise = 3, wdBrightGreen = 4, wdPink = 5,
        wdRed = 6, wdYellow = 7, wdWhite = 8, wdDarkBlue = 9, wdTeal = 10, wdGreen = 11, wdViolet = 12, wdDarkRed = 13,
        wdDarkYellow = 14, wdGray50 = 15, wdGray25 = 16, wdClassicRed = 255, wdClassicBlue = 16711680
    }
    public enum WdContentControlType { wdContentControlRichText = 0, wdContentControlText = 1, wdContentControlPicture = 2, wdContentControlComboBox = 3, wdContentControlDropdownList = 4, wdContentControlBuildingBlockGallery = 5, wdContentControlDate = 6, wdContentControlGroup = 7, wdContentControlCheckBox = 8 }
    public enum WdEmphasisMark { wdEmphasisMarkNone = 0, wdEmphasisMarkOverSolidCircle = 1, wdEmphasisMarkOverComma = 2, wdEmphasisMarkOverWhiteCircle = 3, wdEmphasisMarkUnderSolidCircle = 4 }
    public enum WdFieldType
    {
        wdFieldEmpty = -1, wdFieldRef = 3, wdFieldIndexEntry = 4, wdFieldFootnoteRef = 5, wdFieldSet = 6, wdFieldIf = 7,
        wdFieldIndex = 8, wdFieldTOCEntry = 9, wdFieldStyleRef = 10, wdFieldRefDoc = 11, wdFieldSequence = 12, wdFieldTOC = 13,
        wdFieldInfo = 14, wdFieldTitle = 15, wdFieldSubject = 16, wdFieldAuthor = 17, wdFieldKeyWord = 18, wdFieldComments = 19,
        wdFieldLastSavedBy = 20, wdFieldCreateDate = 21, wdFieldSaveDate = 22, wdFieldPrintDate = 23, wdFieldRevisionNum = 24,
        wdFieldEditTime = 25, wdFieldNumPages = 26, wdFieldNumWords = 27, wdFieldNumChars = 28, wdFieldFileName = 29,
        wdFieldTemplate = 30, wdFieldDate = 31, wdFieldTime = 32, wdFieldPage = 33, wdFieldExpression = 34, wdFieldQuote = 35,
        wdFieldInclude = 36, wdFieldPageRef = 37, wdFieldAsk = 38, wdFieldFillIn = 39, wdFieldData = 40, wdFieldNext = 41,
        wdFieldNextIf = 42, wdFieldSkipIf = 43, wdFieldMergeRec = 44, wdFieldDDE = 45, wdFieldDDEAuto = 46, wdFieldGlossary = 47,
        wdFieldPrint = 48, wdFieldFormula = 49, wdFieldGoToButton = 50, wdFieldMacroButton = 51, wdFieldAutoNumOutline = 52,
        wdFieldAutoNumLegal = 53, wdFieldAutoNum = 54, wdFieldImport = 55, wdFieldLink = 56, wdFieldSymbol = 57,
        wdFieldEmbed = 58, wdFieldMergeField = 59, wdFieldUserName = 60, wdFieldUserInitials = 61, wdFieldUserAddress = 62,
        wdFieldBarCode = 63, wdFieldDocVariable = 64, wdFieldSection = 65, wdFieldSectionPages = 66, wdFieldIncludePicture = 67,
        wdFieldIncludeText = 68, wdFieldFileSize = 69, wdFieldFormTextInput = 70, wdFieldFormCheckBox = 71, wdFieldNoteRef = 72,
        wdFieldTOA = 73, wdFieldTOAEntry = 74, wdFieldMergeSeq = 75, wdFieldPrivate = 77, wdFieldDatabase = 78,
        wdFieldAutoText = 79, wdFieldCompare = 80, wdFieldAddin = 81, wdFieldSubscriber = 82, wdFieldFormDropDown = 83,
        wdFieldAdvance = 84, wdFieldDocProperty = 85, wdFieldOCX = 87, wdFieldHyperlink = 88, wdFieldAutoTextList = 89,
        wdFieldListNum = 90, wdFieldHTMLActiveX = 91, wdFieldBidiOutline = 92, wdFieldAddressBlock = 93,
        wdFieldGreetingLine = 94, wdFieldShape = 95, wdFieldCitation = 96, wdFieldBibliography = 97
    }
    public enum WdGoToDirection { wdGoToLast = -1, wdGoToFirst = 1, wdGoToAbsolute = 1, wdGoToNext = 2, wdGoToRelative = 2, wdGoToPrevious = 3 }
    public enum WdGoToItem { wdGoToBookmark = -1, wdGoToSection = 0, wdGoToPage = 1, wdGoToTable = 2, wdGoToLine = 3, wdGoToFootnote = 4, wdGoToEndnote = 5, wdGoToComment = 6, wdGoToField = 7, wdGoToGraphic = 8, wdGoToObject = 9, wdGoToEquation = 10, wdGoToHeading = 11, wdGoToPercent = 12, wdGoToSpellingError = 13, wdGoToGrammaticalError = 14, wdGoToProofreadingError = 15 }
    public enum WdGutterStyle { wdGutterPosLeft = 0, wdGutterPosTop = 1, wdGutterPosRight = 2 }
    public enum WdGutterStyleOld { wdGutterStyleLatin = -10, wdGutterStyleBidi = 2 }
    public enum WdHeaderFooterIndex { wdHeaderFooterPrimary = 1, wdHeaderFooterFirstPage = 2, wdHeaderFooterEvenPages = 3 }
    public enum WdInformation
    {
        wdActiveEndAdjustedPageNumber = 1, wdActiveEndSectionNumber = 2, wdActiveEndPageNumber = 3, wdNumberOfPagesInDocument = 4,
        wdHorizontalPositionRelativeToPage = 5, wdVerticalPositionRelativeToPage = 6, wdHorizontalPositionRelativeToTextBoundary = 7,
        wdVerticalPositionRelativeToTextBoundary = 8, wdFirstCharacterColumnNumber = 9, wdFirstCharacterLineNumber = 10,
        wdFrameIsSelected = 11, wdWithInTable = 12, wdStartOfRangeRowNumber = 13, wdEndOfRangeRowNumber = 14,
        wdMaximumNumberOfRows = 15, wdStartOfRangeColumnNumber = 16, wdEndOfRangeColumnNumber = 17, wdMaximumNumberOfColumns = 18,
        wdZoomPercentage = 19, wdSelectionMode = 20, wdCapsLock = 21, wdNumLock = 22, wdOverType = 23, wdRevisionMarking = 24,
        wdInFootnoteEndnotePane = 25, wdInCommentPane = 26, wdInHeaderFooter = 28, wdAtEndOfRowMarker = 31, wdReferenceOfType = 32,
        wdHeaderFooterType = 33, wdInMasterDocument = 34, wdInFootnote = 35, wdInEndnote = 36, wdInWordMail = 37, wdInClipboard = 38
    }
    public enum WdLayoutMode { wdLayoutModeDefault = 0, wdLayoutModeGrid = 1, wdLayoutModeLineGrid = 2, wdLayoutModeGenko = 3 }
    public enum WdLineStyle
    {
        wdLineStyleNone = 0, wdLineStyleSingle = 1, wdLineStyleDot = 2, wdLineStyleDashSmallGap = 3, wdLineStyleDashLargeGap = 4,
        wdLineStyleDashDot = 5, wdLineStyleDashDotDot = 6, wdLineStyleDouble = 7, wdLineStyleTriple = 8,
        wdLineStyleThinThickSmallGap = 9, wdLineStyleThickThinSmallGap = 10, wdLineStyleThinThickThinSmallGap = 11,
        wdLineStyleThinThickMedGap = 12, wdLineStyleThickThinMedGap = 13, wdLineStyleThinThickThinMedGap = 14,
        wdLineStyleThinThickLargeGap = 15, wdLineStyleThickThinLargeGap = 16, wdLineStyleThinThickThinLargeGap = 17,
        wdLineStyleSingleWavy = 18, wdLineStyleDoubleWavy = 19, wdLineStyleDashDotStroked = 20, wdLineStyleEmboss3D = 21,
        wdLineStyleEngrave3D = 22, wdLineStyleOutset = 23, wdLineStyleInset = 24
    }
    public enum WdLineWidth { wdLineWidth025pt = 2, wdLineWidth050pt = 4, wdLineWidth075pt = 6, wdLineWidth100pt = 8, wdLineWidth150pt = 12, wdLineWidth225pt = 18, wdLineWidth300pt = 24, wdLineWidth450pt = 36, wdLineWidth600pt = 48 }
    public enum WdListType { wdListNoNumbering = 0, wdListListNumOnly = 1, wdListBullet = 2, wdListSimpleNumbering = 3, wdListOutlineNumbering = 4, wdListMixedNumbering = 5, wdListPictureBullet = 6 }
    public enum WdListNumberStyle { wdListNumberStyleArabic = 0, wdListNumberStyleUppercaseRoman = 1, wdListNumberStyleLowercaseRoman = 2, wdListNumberStyleUppercaseLetter = 3, wdListNumberStyleLowercaseLetter = 4, wdListNumberStyleOrdinal = 5, wdListNumberStyleCardinalText = 6, wdListNumberStyleOrdinalText = 7, wdListNumberStyleArabicLZ = 22, wdListNumberStyleBullet = 23, wdListNumberStyleLegal = 253, wdListNumberStyleLegalLZ = 254, wdListNumberStyleNone = 255 }
    public enum WdMovementType { wdMove = 0, wdExtend = 1 }
    public enum WdOLEPlacement { wdInLine = 0, wdFloatOverText = 1 }
    public enum WdOrientation { wdOrientPortrait = 0, wdOrientLandscape = 1 }
    public enum WdOutlineLevel { wdOutlineLevel1 = 1, wdOutlineLevel2 = 2, wdOutlineLevel3 = 3, wdOutlineLevel4 = 4, wdOutlineLevel5 = 5, wdOutlineLevel6 = 6, wdOutlineLevel7 = 7, wdOutlineLevel8 = 8, wdOutlineLevel9 = 9, wdOutlineLevelBodyText = 10 }
    public enum WdPaperTray
    {
        wdPrinterDefaultBin = 0, wdPrinterUpperBin = 1, wdPrinterOnlyBin = 1, wdPrinterLowerBin = 2, wdPrinterMiddleBin = 3,
        wdPrinterManualFeed = 4, wdPrinterEnvelopeFeed = 5, wdPrinterManualEnvelopeFeed = 6, wdPrinterAutomaticSheetFeed = 7,
        wdPrinterTractorFeed = 8, wdPrinterSmallFormatBin = 9, wdPrinterLargeFormatBin = 10, wdPrinterLargeCapacityBin = 11,
        wdPrinterPaperCassette = 14, wdPrinterFormSource = 15
    }
    public enum WdParagraphAlignment { wdAlignParagraphLeft = 0, wdAlignParagraphCenter = 1, wdAlignParagraphRight = 2, wdAlignParagraphJustify = 3, wdAlignParagraphDistribute = 4, wdAlignParagraphJustifyMed = 5, wdAlignParagraphJustifyHi = 7, wdAlignParagraphJustifyLow = 8, wdAlignParagraphThaiJustify = 9 }
    public enum WdPasteDataType { wdPasteOLEObject = 0, wdPasteRTF = 1, wdPasteText = 2, wdPasteMetafilePicture = 3, wdPasteBitmap = 4, wdPasteDeviceIndependentBitmap = 5, wdPasteHyperlink = 7, wdPasteShape = 8, wdPasteEnhancedMetafile = 9, wdPasteHTML = 10 }
    public enum WdRecoveryType { wdPasteDefault = 0, wdSingleCellText = 5, wdSingleCellTable = 6, wdListContinueNumbering = 7, wdListRestartNumbering = 8, wdTableInsertAsRows = 11, wdTableAppendTable = 10, wdTableOriginalFormatting = 12, wdChartPicture = 13, wdChart = 14, wdChartLinked = 15, wdFormatOriginalFormatting = 16, wdFormatSurroundingFormattingWithEmphasis = 20, wdFormatPlainText = 22, wdTableOverwriteCells = 23, wdListCombineWithExistingList = 24, wdListDontMerge = 25, wdUseDestinationStylesRecovery = 19 }
    public enum WdReferenceKind { wdContentText = -1, wdNumberRelativeContext = -2, wdNumberNoContext = -3, wdNumberFullContext = -4, wdEntireCaption = 2, wdOnlyLabelAndNumber = 3, wdOnlyCaptionText = 4, wdFootnoteNumber = 5, wdEndnoteNumber = 6, wdPageNumber = 7, wdPosition = 15, wdFootnoteNumberFormatted = 16, wdEndnoteNumberFormatted = 17 }
    public enum WdReferenceType { wdRefTypeNumberedItem = 0, wdRefTypeHeading = 1, wdRefTypeBookmark = 2, wdRefTypeFootnote = 3, wdRefTypeEndnote = 4 }
    public enum WdReplace { wdReplaceNone = 0, wdReplaceOne = 1, wdReplaceAll = 2 }
    public enum WdRevisionType
    {
        wdNoRevision = 0, wdRevisionInsert = 1, wdRevisionDelete = 2, wdRevisionProperty = 3, wdRevisionParagraphNumber = 4,
        wdRevisionDisplayField = 5, wdRevisionReconcile = 6, wdRevisionConflict = 7, wdRevisionStyle = 8, wdRevisionReplace = 9,
        wdRevisionParagraphProperty = 10, wdRevisionTableProperty = 11, wdRevisionSectionProperty = 12,
        wdRevisionStyleDefinition = 13, wdRevisionMovedFrom = 14, wdRevisionMovedTo = 15, wdRevisionCellInsertion = 16,
        wdRevisionCellDeletion = 17, wdRevisionCellMerge = 18
    }
    public enum WdRevisionsMode { wdBalloonRevisions = 0, wdInLineRevisions = 1, wdMixedRevisions = 2 }
    public enum WdRevisionsView { wdRevisionsViewFinal = 0, wdRevisionsViewOriginal = 1 }
    public enum WdSaveOptions { wdDoNotSaveChanges = 0, wdSaveChanges = -1, wdPromptToSaveChanges = -2 }
    public enum WdSectionStart { wdSectionContinuous = 0, wdSectionNewColumn = 1, wdSectionNewPage = 2, wdSectionEvenPage = 3, wdSectionOddPage = 4 }
    public enum WdSeekView { wdSeekMainDocument = 0, wdSeekPrimaryHeader = 1, wdSeekFirstPageHeader = 2, wdSeekEvenPagesHeader = 3, wdSeekPrimaryFooter = 4, wdSeekFirstPageFooter = 5, wdSeekEvenPagesFooter = 6, wdSeekFootnotes = 7, wdSeekEndnotes = 8, wdSeekCurrentPageHeader = 9, wdSeekCurrentPageFooter = 10 }
    public enum WdTabAlignment { wdAlignTabLeft = 0, wdAlignTabCenter = 1, wdAlignTabRight = 2, wdAlignTabDecimal = 3, wdAlignTabBar = 4, wdAlignTabList = 6 }
    public enum WdTabLeader { wdTabLeaderSpaces = 0, wdTabLeaderDots = 1, wdTabLeaderDashes = 2, wdTabLeaderLines = 3, wdTabLeaderHeavy = 4, wdTabLeaderMiddleDot = 5 }
    public enum WdTextboxTightWrap { wdTightNone = 0, wdTightAll = 1, wdTightFirstAndLastLines = 2, wdTightFirstLineOnly = 3, wdTightLastLineOnly = 4 }
    public enum WdTextureIndex
    {
        wdTextureNone = 0, wdTexture2Pt5Percent = 25, wdTexture5Percent = 50, wdTexture7Pt5Percent = 75, wdTexture10Percent = 100,
        wdTexture12Pt5Percent = 125, wdTexture15Percent = 150, wdTexture17Pt5Percent = 175, wdTexture20Percent = 200,
        wdTexture22Pt5Percent = 225, wdTexture25Percent = 250, wdTexture27Pt5Percent = 275, wdTexture30Percent = 300,
        wdTexture32Pt5Percent = 325, wdTexture35Percent = 350, wdTexture37Pt5Percent = 375, wdTexture40Percent = 400,
        wdTexture42Pt5Percent = 425, wdTexture45Percent = 450, wdTexture47Pt5Percent = 475, wdTexture50Percent = 500,
        wdTexture52Pt5Percent = 525, wdTexture55Percent = 550, wdTexture57Pt5Percent = 575, wdTexture60Percent = 600,
        wdTexture62Pt5Percent = 625, wdTexture65Percent = 650, wdTexture67Pt5Percent = 675, wdTexture70Percent = 700,
        wdTexture72Pt5Percent = 725, wdTexture75Percent = 750, wdTexture77Pt5Percent = 775, wdTexture80Percent = 800,
        wdTexture82Pt5Percent = 825, wdTexture85Percent = 850, wdTexture87Pt5Percent = 875, wdTexture90Percent = 900,
        wdTexture92Pt5Percent = 925, wdTexture95Percent = 950, wdTexture97Pt5Percent = 975, wdTextureSolid = 1000,
        wdTextureDarkHorizontal = -1, wdTextureDarkVertical = -2, wdTextureDarkDiagonalDown = -3, wdTextureDarkDiagonalUp = -4,
        wdTextureDarkCross = -5, wdTextureDarkDiagonalCross = -6, wdTextureHorizontal = -7, wdTextureVertical = -8,
        wdTextureDiagonalDown = -9, wdTextureDiagonalUp = -10, wdTextureCross = -11, wdTextureDiagonalCross = -12
    }
    public enum WdUnderline
    {
        wdUnderlineNone = 0, wdUnderlineSingle = 1, wdUnderlineWords = 2, wdUnderlineDouble = 3, wdUnderlineDotted = 4,
        wdUnderlineThick = 6, wdUnderlineDash = 7, wdUnderlineDotDash = 9, wdUnderlineDotDotDash = 10, wdUnderlineWavy = 11,
        wdUnderlineDottedHeavy = 20, wdUnderlineDashHeavy = 23, wdUnderlineDotDashHeavy = 25, wdUnderlineDotDotDashHeavy = 26,
        wdUnderlineWavyHeavy = 27, wdUnderlineDashLong = 39, wdUnderlineWavyDouble = 43, wdUnderlineDashLongHeavy = 55
    }
    public enum WdUnits { wdCharacter = 1, wdWord = 2, wdSentence = 3, wdParagraph = 4, wdLine = 5, wdStory = 6, wdScreen = 7, wdSection = 8, wdColumn = 9, wdRow = 10, wdWindow = 11, wdCell = 12, wdCharacterFormatting = 13, wdParagraphFormatting = 14, wdTable = 15, wdItem = 16 }
    public enum WdVerticalAlignment { wdAlignVerticalTop = 0, wdAlignVerticalCenter = 1, wdAlignVerticalJustify = 2, wdAlignVerticalBottom = 3 }
    public enum WdViewType { wdNormalView = 1, wdOutlineView = 2, wdPrintView = 3, wdPrintPreview = 4, wdMasterView = 5, wdWebView = 6, wdReadingView = 7, wdConflictView = 8 }
    public enum WdWindowState { wdWindowStateNormal = 0, wdWindowStateMaximize = 1, wdWindowStateMinimize = 2 }
    /// <summary>
    /// This stub has only two members, while Word's WdWordDialog lists many more dialogs, so any
    /// other dialog constant will not compile against it.
    /// </summary>
    public enum WdWordDialog { wdDialogInsertPicture = 163, wdDialogInsertCrossReference = 367 }
    public enum WdWrapType { wdWrapSquare = 0, wdWrapTight = 1, wdWrapThrough = 2, wdWrapNone = 3, wdWrapFront = 3, wdWrapTopBottom = 4, wdWrapBehind = 5, wdWrapInline = 7 }
    public enum WdInlineShapeType { wdInlineShapeEmbeddedOLEObject = 1, wdInlineShapeLinkedOLEObject = 2, wdInlineShapePicture = 3, wdInlineShapeLinkedPicture = 4, wdInlineShapeOLEControlObject = 5, wdInlineShapeHorizontalLine = 6, wdInlineShapePictureHorizontalLine = 7, wdInlineShapeLinkedPictureHorizontalLine = 8, wdInlineShapePictureBullet = 9, wdInlineShapeScriptAnchor = 10, wdInlineShapeOWSAnchor = 11, wdInlineShapeChart = 12, wdInlineShapeDiagram = 13, wdInlineShapeLockedCanvas = 14, wdInlineShapeSmartArt = 15 }
    public enum WdStoryType
    {
        wdMainTextStory = 1, wdFootnotesStory = 2, wdEndnotesStory = 3, wdCommentsStory = 4, wdTextFrameStory = 5,
        wdEvenPagesHeaderStory = 6, wdPrimaryHeaderStory = 7, wdEvenPagesFooterStory = 8, wdPrimaryFooterStory = 9,
        wdFirstPageHeaderStory = 10, wdFirstPageFooterStory = 11, wdFootnoteSeparatorStory = 12,
        wdFootnoteContinuationSeparatorStory = 13, wdFootnoteContinuationNoticeStory = 14, wdEndnoteSeparatorStory = 15,
        wdEndnoteContinuationSeparatorStory = 16, wdEndnoteContinuationNoticeStory = 17
    }
    public enum WdConstants { wdUndefined = 9999999, wdToggle = 9999998, wdForward = 1073741823, wdBackward = -1073741823, wdAutoPosition = 0, wdFirst = 1, wdCreatorCode = 1297307460 }
    public enum WdNumberingRule { wdRestartContinuous = 0, wdRestartSection = 1, wdRestartPage = 2 }
    public enum WdStyleType { wdStyleTypeParagraph = 1, wdStyleTypeCharacter = 2, wdStyleTypeTable = 3, wdStyleTypeList = 4 }
}
