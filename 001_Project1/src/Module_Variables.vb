' Holds the program's shared state as public module-level fields, so every form and routine reads
' and writes the same values without passing them as arguments. Field initializers run once, when
' the module is first used, so the date text, screen area, page settings, fonts and brushes keep
' their starting values from then on. Arrays are declared by upper bound, so (1) means two
' elements and (3, 48) means four by forty-nine. The small (1, 1) shapes are only starting sizes:
' storing past them throws IndexOutOfRangeException unless other code first applies ReDim.
' Importing the Registry type lets its shared members be named without qualification.
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry

Module Module_Variables
    Public AcknowledgeList(1) As String
    Public DraratiaCtx As String
    ''' <summary>
    ''' In VB.NET the As clause applies to every name in the list, so both are Attachment and both
    ''' start as Nothing.
    ''' </summary>
    Public Attach1, Attach2 As System.Net.Mail.Attachment
    Public AutoWebUpload As Boolean
    ''' <summary>
    ''' Four rows by forty-nine columns (0..3, 0..48), the same shape as JudgeReg.
    ''' </summary>
    Public AsstsReg(3, 48) As String
    ''' <summary>
    ''' Holds Double rather than String, unlike most tables here; ReDim Preserve can change only its
    ''' last dimension.
    ''' </summary>
    Public AVsAndSDs(1, 1) As Double

    ''' <summary>
    ''' The symbols are separated by spaces, and the doubled quote stands for one double-quote
    ''' character, so a character-by-character check also matches a space. The set is the characters
    ''' Windows refuses in file names, plus '#'.
    ''' </summary>
    Public BadChrs As String = "< ? "" : | * / \ # >"
    ''' <summary>
    ''' The leading spaces and em dashes are part of the text, so keep this source in an encoding
    ''' that preserves them.
    ''' </summary>
    Public Bar As String = "  ——————————————————————————"
    ''' <summary>
    ''' One brush shared for the whole run; disposing it anywhere would make every later fill with
    ''' it fail.
    ''' </summary>
    Public BGstrip As New SolidBrush(Color.FromArgb(221, 247, 255))
    ''' <summary>
    ''' The HTML non-breaking space entity, as text.
    ''' </summary>
    Public BrkSpc As String = "&nbsp;"

    Public Calc_Abort As Boolean
    Public Calc_Error As Boolean
    Public Calc_NoMrk As Boolean
    Public Calc_NoPen As Boolean
    Public Calc_FpKer As Boolean
    Public Calc_Prblm As Boolean
    Public Calc_PzRaw As Boolean
    Public CalcType As String
    Public CarryOnAnyway As Boolean
    Public CJAseq As Integer
    ''' <summary>
    ''' Two Integer elements, both zero at start; the size comes from the array-creation expression
    ''' rather than from bounds on the name.
    ''' </summary>
    Public CombineSeqs() As Integer = New Integer(1) {}
    Public ConExmCtx As String
    Public ContestFilePath As String
    Public ContFileURN As String
    Public ContFileYear As Integer
    Public Ctx_Exists As Boolean
    ''' <summary>
    ''' 129 entries (0 to 128), the same count as CopyPnum and FO_All.
    ''' </summary>
    Public CopyFord(128) As String
    Public CopyPnum(128) As Integer
    Public CopyString As String

    ''' <summary>
    ''' All eight names are String and start as Nothing, not as empty text.
    ''' </summary>
    Public D0, Df1, Df2, Df3, Df4, Df6, Df10, Df12 As String
    Public Dc As String
    ''' <summary>
    ''' Evaluated once at module initialization, so it keeps the starting day even if the program
    ''' runs past midnight. The yyy pattern prints the year with at least three digits, so a
    ''' four-digit year appears in full, and the day and month names follow the current culture.
    ''' </summary>
    Public DateNow As String = Format(Now, "dddd d MMMM yyy")
    Public DefaultPrinter As String
    Public DI(1, 1) As String
    Public DirAppc, DirBack, DirCont, DirConx, DirHelp, DirLogN, DirLogO As String
    Public DirPhot, DirSupp, DirSeqs, DirTemp, DirWork As String
    ''' <summary>
    ''' One element, index 0, until resized.
    ''' </summary>
    Public DisQualPilots(0) As String
    Public Dtab(1, 1) As String

    Public EmailAttachments(1) As String
    Public EmailSender As String

    Public ErrorText As String
    Public ExclPilotScs(1) As String
    Public ExplorerUploadRequest As Boolean
    Public ExtPhotoFolder As String

    Public FailCode As String
    Public FileDataProb As Boolean = False
    Public FinMtx(1, 1) As String
    Public FctMtx(1, 1) As String
    Public FiTemp As System.IO.FileInfo
    Public Fk2() As String
    Public Flags, FlagToChange, FlagSelected As String
    Public Flag_TLA() As String
    Public Flag_Name() As String
    ''' <summary>
    ''' FoSqn and FoGrp hold 133 entries each, four more than the 129 in FO_All.
    ''' </summary>
    Public FoSqn(132) As String
    Public FoGrp(132) As String
    Public FO_All(128) As String
    Public FO_Copy(1) As String
    Public FO_Current() As String
    Public FO_MultiPrint As String
    Public FO_Multiple(99) As Integer
    Public FO_number As Integer
    Public FootLine(10) As String
    Public FooterType, FooterOfst As Integer
    Public FPcodesEnter, FP_Used As Boolean
    Public FPsetting As Integer               ' seqNN_fps of the sequence in hand (forms may hold their own)
    Public FPfigs As Double
    Public FPS2, FPS2_Recalc, FSS As Boolean
    Public FPSknown, FPSunkwn, FPSMinGrp, FPSNrmGrp As Integer
    Public FPtags(25) As String
    Public FPtrigger As Integer
    Public FpsData_CIVA(12) As String
    Public FPseqs As Double
    Public FPS2log As String
    Public FTPdataX, FtpDataFile As String
    ''' <summary>
    ''' Mixed declarations: ftp_actpsv and ftp_folder are String, and ftp_datashow is Boolean.
    ''' </summary>
    Public ftp_actpsv As String, ftp_datashow As Boolean, ftp_folder As String
    ''' <summary>
    ''' ftp_portnum is held as text, so any numeric use needs a conversion first.
    ''' </summary>
    Public ftp_host, ftp_password, ftp_portnum, ftp_type, ftp_username As String
    Public FtpDataFilePath As String
    Public FtpFileName As String
    Public FtpStatus(1, 1) As String
    Public FtpWsfFileInfo() As String
    Public FtpRemoteInfo() As String
    Public Ftp_ExPlFmHt As Integer
    Public FUinfo(10) As String

    Public GrabLoc(3) As Integer
    Public GrpSeqInfo(1, 5) As String

    Public HdInfo(1, 1) As String
    Public HelpFilename As String
    Public HistDat(1, 1) As String

    Public Ident1, Ident2 As String
    ''' <summary>
    ''' Six rows by one column. With the last dimension at zero, ReDim Preserve can widen it, since
    ''' that is the only dimension Preserve may change.
    ''' </summary>
    Public ImageNames(5, 0) As String
    ''' <summary>
    ''' Four rows by one column, growable the same way as ImageNames.
    ''' </summary>
    Public ImagesArchLocal(3, 0) As String
    Public IntDestData(70) As String
    Public IntDestInfo As String
    Public IntDestIndx As Integer
    ''' <summary>
    ''' A single double-quote character, written as a doubled quote inside the literal.
    ''' </summary>
    Public Invts As String = """"

    Public JdgAnalysis As Boolean
    Public JdgAnalysisList(4, 1) As String
    Public JdgMain(1, 1) As String
    Public JdgPerf(1, 1) As String
    Public JdgSubM(1, 1) As String
    Public JdgSubS(1, 1) As String
    Public JP_Links(1, 1) As String
    ''' <summary>
    ''' Same 4 by 49 shape as AsstsReg.
    ''' </summary>
    Public JudgeReg(3, 48) As String
    Public JudgeSwap(2) As String
    Public J15_FP4 As String = "50AZ"

    Public K123 As Integer
    ''' <summary>
    ''' The K1_ and K2_ labels share text with the Seq labels further down: K1_Known matches SeqKn,
    ''' K1_Unknown matches SeqUn, K1_4minFree matches Seq4m, and K2_FreeProg matches SeqFr. They are
    ''' separate fields, so editing one leaves the other unchanged, and any equality test between
    ''' them would then fail.
    ''' </summary>
    Public K1_Known As String = "Known sequence"
    Public K1_Unknown As String = "Unknown sequence"
    Public K1_4minFree As String = "4-minute Freestyle"
    Public K1_Oldstyle As String = "Old Known/Unk ?"
    Public K2_FreeKnownP As String = "Free Known Power"
    Public K2_FreeKnownG As String = "Free Known Glider"
    Public K2_FreeProg As String = "Free sequence"
    Public K2_FreeUnkP As String = "Free Unknown Power"
    Public K2_FreeUnkG As String = "Free Unknown Glider"
    Public K3_MixedKs As String = "Known/Free mix"
    Public K2tags(23) As String
    Public Kdata As String
    Public KeyText As String
    Public KPimport As String

    Public LastColSorted As Integer
    Public LevelLong(12) As String
    Public LevelShort(12) As String
    Public LocData As String
    Public LFstatus As Boolean
    Public LV_SortField As Integer
    Public LstV_DoNothing As Boolean

    Public MainFile() As String
    Public MainFileArrayChanged As Boolean
    Public MarksCols, MarksRows As Integer
    Public MaxFOnum As Integer
    Public Medals(8) As String
    Public MedalsIndex As String
    Public MedFilePath As String
    Public MedGld As New SolidBrush(Color.FromArgb(240, 247, 0))
    Public MedSlv As New SolidBrush(Color.FromArgb(240, 240, 240))
    Public MedBrz As New SolidBrush(Color.FromArgb(230, 201, 167))
    Public MindexLin() As Integer
    Public Mk0() As String
    Public Mk2() As String
    Public Mloc As Point
    Public Msg_BtnDlg, Msg_BtnTxt, Msg_Text, Msg_Type As String
    ''' <summary>
    ''' Both names are two-element String arrays.
    ''' </summary>
    Public Msg_BtnStr(1), Msg_LabStr(1) As String
    Public MultiRegs(2, 1) As String

    Public NameAirfield, NameCD, NameCJ, NameClub As String
    Public NameDateRange, NameEvent, NameFD, NameMainTrophy, NameSD, NameSponsors As String
    Public NameSplit As Integer
    Public NewDraratiaFile, NewVerName As String
    Public NextPilot, NoCanDo, NotSplash As Boolean
    Public OK, OutputExit As Boolean
    Public OpenFrom As String
    Public OpX, OpY As Integer
    Public Output As String
    Public OutBlk(1, 1) As String

    Public PageCount As Integer
    ''' <summary>
    ''' Five Object slots, indices 0 to 4.
    ''' </summary>
    Public params(4) As Object
    Public PcntLimit As Integer
    Public PdataFP(1, 1) As String
    ''' <summary>
    ''' Made with the parameterless constructor, which ties these page settings to the default
    ''' printer.
    ''' </summary>
    Public Pset As New Printing.PageSettings
    Public PFstatus As Boolean
    Public P_Factor As Boolean
    Public PilotCount, PilotNumber As Integer
    Public PilotFactor As Single
    ''' <summary>
    ''' Sixteen rows by thirty-four columns; SeqPilMrks has sixteen entries, the same count as these
    ''' rows.
    ''' </summary>
    Public PilotMarks(15, 33) As String
    Public PilotNames(1) As String
    Public PilotRecs(2, 1) As String
    ''' <summary>
    ''' Only PilotsNoRecalc is an array, of one element; PilotSort is a plain Integer.
    ''' </summary>
    Public PilotSort, PilotsNoRecalc(0) As Integer
    Public Pinfo(1, 1) As String
    Public PmarkSwap As Boolean
    Public PmrgR, PmrgL, PmrgT, PmrgB As Integer
    Public PrefixResRepts, PrefixSeqRepts As String
    Public PreviewToPrint As String
    Public PrgRpts As String
    Public PrintBG As Boolean
    Public PrintBGthisline As Boolean
    Public PrintCopies As Integer
    Public PrintCopy As Integer
    Public PrintCurrentPageNo As Integer
    Public PrintFirstPage As Integer
    Public PrintLastPage As Integer
    Public PrintMaxHeight As Long
    Public PrintMaxWidth As Long
    Public PrintOptionsOK As Boolean = True
    Public PrintPage As Integer
    Public PrintPrevL(1) As Integer
    Public PrintPrevP(1) As Integer
    Public PrntPrevFrm As String
    Public PSelected(1) As Integer
    Public Ptf As Boolean
    Public Pwidth As Long
    Public Pheight As Long
    Public PwArray(10) As String
    Public PZ As Boolean
    Public PzRaw As String

    ''' <summary>
    ''' Read once at module initialization: the primary screen's working area, which excludes the
    ''' taskbar. A later change of resolution or taskbar position is not reflected here.
    ''' </summary>
    Public LCD As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
    ''' <summary>
    ''' Log00 to Log14 are fifteen separate two-element arrays rather than one table, so code that
    ''' walks them must name each one.
    ''' </summary>
    Public Log00(1) As String
    Public Log01(1) As String
    Public Log02(1) As String
    Public Log03(1) As String
    Public Log04(1) As String
    Public Log05(1) As String
    Public Log06(1) As String
    Public Log07(1) As String
    Public Log08(1) As String
    Public Log09(1) As String
    Public Log10(1) As String
    Public Log11(1) As String
    Public Log12(1) As String
    Public Log13(1) As String
    Public Log14(1) As String
    ''' <summary>
    ''' Object elements let rows mix numbers and text, so reading a value needs a conversion to its
    ''' real type.
    ''' </summary>
    Public RankAll(1, 1) As Object
    Public RankJdg(4, 1) As Object
    Public RawShtInf(4, 1) As String
    Public RecentFileList(10) As String
    Public RegDat2(1, 1) As String
    Public RegPrefix As String
    Public Reply As String
    Public RepeatCalc As Boolean
    Public RepNameDef, RepNameUsr As String
    Public ReportLines(1, 1) As String
    Public ReportRecord As String
    Public ReportType, ReportSeqs As String
    Public ReportNmbr As Integer

    Public RestartHere As Integer
    Public ResCalcHt As Integer
    Public ResultsFolder As String
    Public Retry As Boolean
    Public RI_Compare(1, 1) As String
    Public RI_Norm(1, 1) As String
    Public RI_ReportData(1, 1) As String
    Public RI_ReportReqd As Boolean
    Public RnkPrg(1, 1) As String
    Public RptSeqInf(1, 1) As String
    Public RepSqs As Integer
    Public RTsep As String = ";"

    Public SaveAsFolder As String
    ''' <summary>
    ''' These scoring descriptions differ only in their tails. ScFpScCJNs and ScFpScCJSs share the
    ''' prefix "FairPlay + Scoring Chief Judge", so comparisons must use the whole text, not a
    ''' leading part.
    ''' </summary>
    Public ScFpScCJNs As String = "FairPlay + Scoring Chief Judge / no Summary Sheet"
    Public ScFpNsCJSs As String = "FairPlay + non-Scoring Chief Judge + Summary Sheet"
    ''' <summary>
    ''' The three raw-mark texts differ only in the word before HZ's, and ScRawMkAll has no word
    ''' there.
    ''' </summary>
    Public ScRawMkIAC As String = "Raw marks are used with majority / minority IAC HZ's"
    Public ScRawMkCIV As String = "Raw marks are used with majority / minority CIVA HZ's"
    Public ScRawMkAll As String = "Raw marks are used with majority / minority HZ's"
    Public ScFpScCJSs As String = "FairPlay + Scoring Chief Judge + Summary Sheet"
    Public SB_Copy As String
    Public SdFigLo, SdFigHi, SdSeqLo, SdSeqHi As Double
    Public SequenceNumber As Integer
    ''' <summary>
    ''' Seventeen rows by one column, growable in the last dimension like ImageNames.
    ''' </summary>
    Public SeqDesc(16, 0) As String
    Public SeqFk As String = "Free Known sequence"
    Public SeqFr As String = "Free sequence"
    Public SeqFsc(1, 1) As String
    Public SeqFu As String = "Free Unknown sequence"
    Public SeqKn As String = "Known sequence"
    Public SeqMx As String = "Mixed Known/Free sequence"
    Public SeqUn As String = "Unknown sequence"
    Public SeqNsc(1, 1) As String
    Public SeqImg As Bitmap
    Public SeqImgList() As String
    Public SeqPilMrks(15) As String
    Public SeqRecs(2, 1) As String
    Public SeqType As String
    Public SF_ThisSeq, SF_ThisRpt As Boolean
    Public Sfacts As String = "Some pilots have Score Adjustment Factors applied"
    Public ShowComboGroups As Boolean
    Public ShowHelpFirstUp(8, 1) As String
    Public SkipDialog As Boolean
    Public Sk2() As String
    Public SleepTime As Integer
    Public SmryDat(1, 16) As String
    Public SoftDate, SoftVer As String
    Public SortAscend As Boolean
    Public SortBy As Integer
    Public Seq4m As String = "4-minute Freestyle"
    Public SplitTxt(0) As String
    Public StoFdat(20) As String
    Public StoKdat(20) As String
    Public StrSize As Size
    ''' <summary>
    ''' The literal contains an actual tab character. An editor that turns tabs into spaces would
    ''' silently change it, whereas vbTab holds the same value and survives such edits.
    ''' </summary>
    Public TAB As String = "	"
    Public Tab1Dat(1, 1) As String
    Public Tab2Dat(1, 1) As String
    Public Tab3Dat(1, 1) As String
    Public Tab4Dat(1, 1) As String
    Public Tab5Dat(1, 1) As String
    Public Tab6tmp(1, 1) As String
    Public Tab6Dat(1, 1) As String
    Public Tab7Dat(1, 1) As String
    Public TabTtls(1, 1) As String
    Public TabUDPf(1, 1) As String
    Public Tablet_FilesReturned As Boolean
    Public Tablet_Marks_Entry As Boolean
    Public TargFordFolder As String
    Public TargRegListFolder As String
    Public TeamDat(1, 1) As String
    Public TeamLong(40) As String
    Public TeamShort(40) As String
    Public TimeNow, UpOrDn As String
    Public TimeRightNow, TimeStart As Double
    Public Tnum As Integer
    Public tablet_cache As String
    Public tablet_hash As String
    Public tablet_interval As String
    Public tablet_localnet As String
    Public TxRepPos As Integer
    Public TxStore1(1, 1) As String
    Public TxStore2(1, 1) As String
    Public TxStore3(1, 1) As String
    Public TxStore4(1, 1) As String
    Public txfi As String                     ' text of a contest file being imported from
    Public Tseq As String                     ' "seqNN_" tag prefix of the sequence in hand

    Public UncLogFname As String
    Public Update_SeqData As Boolean
    Public UsePassiveFTP As Boolean

    ''' <summary>
    ''' VpFail is Boolean and VpShtYN is String.
    ''' </summary>
    Public VpFail As Boolean, VpShtYN As String
    Public VpList(1) As String
    ''' <summary>
    ''' Begins with a non-ASCII diamond, which needs a Unicode-capable font and source encoding to
    ''' survive.
    ''' </summary>
    Public VpNote As String = "♦ Score Sheet pending Approval by the Chief Judge"

    Public WebDestnFolder As String
    ''' <summary>
    ''' One row by sixteen Boolean columns, all False at start.
    ''' </summary>
    Public WebJdgAnalysis(0, 15) As Boolean
    Public WebSheets As Boolean
    Public WebStoreFolder As String
    Public WorkFolder As String

    Public Xadd, Yadd, Xinf, Yinf, Xloc, Yloc, Xcalc, Ycalc As Integer
    Public Xpos, Ypos As Single

    Public YesNo As String

    ''' <summary>
    ''' These fonts are shared for the whole run; disposing one would make any later drawing with it
    ''' fail. GraphicsUnit.Point makes every size a point size.
    ''' </summary>
    Public FntArial_20B As New System.Drawing.Font("Arial", 20, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_20R As New System.Drawing.Font("Arial", 20, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_18B As New System.Drawing.Font("Arial", 18, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_18R As New System.Drawing.Font("Arial", 18, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_16B As New System.Drawing.Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_16R As New System.Drawing.Font("Arial", 16, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_14B As New System.Drawing.Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_14R As New System.Drawing.Font("Arial", 14, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_13R As New System.Drawing.Font("Arial", 13, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_13B As New System.Drawing.Font("Arial", 13, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_13I As New System.Drawing.Font("Arial", 13, FontStyle.Italic, GraphicsUnit.Point)
    Public FntArial_12R As New System.Drawing.Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_12B As New System.Drawing.Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_12I As New System.Drawing.Font("Arial", 12, FontStyle.Italic, GraphicsUnit.Point)
    Public FntArial_11R As New System.Drawing.Font("Arial", 11, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_11B As New System.Drawing.Font("Arial", 11, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_11I As New System.Drawing.Font("Arial", 11, FontStyle.Italic, GraphicsUnit.Point)
    Public FntArial_10R As New System.Drawing.Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_10B As New System.Drawing.Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_10I As New System.Drawing.Font("Arial", 10, FontStyle.Italic, GraphicsUnit.Point)
    Public FntArial_09R As New System.Drawing.Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_09B As New System.Drawing.Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_09I As New System.Drawing.Font("Arial", 9, FontStyle.Italic, GraphicsUnit.Point)
    Public FntArial_08R As New System.Drawing.Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_08B As New System.Drawing.Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_08I As New System.Drawing.Font("Arial", 8, FontStyle.Italic, GraphicsUnit.Point)
    Public FntArial_07R As New System.Drawing.Font("Arial", 7, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_07B As New System.Drawing.Font("Arial", 7, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_07I As New System.Drawing.Font("Arial", 7, FontStyle.Italic, GraphicsUnit.Point)
    Public FntArial_06R As New System.Drawing.Font("Arial", 6, FontStyle.Regular, GraphicsUnit.Point)
    Public FntArial_06B As New System.Drawing.Font("Arial", 6, FontStyle.Bold, GraphicsUnit.Point)
    Public FntArial_06I As New System.Drawing.Font("Arial", 6, FontStyle.Italic, GraphicsUnit.Point)

    ''' <summary>
    ''' Fractional sizes of 6.75 and 8.25 points. If a face is not installed, GDI+ substitutes
    ''' another family, so layouts may shift on such machines.
    ''' </summary>
    Public FntSansSerif07r As New System.Drawing.Font("MS Sans Serif", 6.75, FontStyle.Regular, GraphicsUnit.Point)
    Public FntSansSerif07i As New System.Drawing.Font("MS Sans Serif", 6.75, FontStyle.Italic, GraphicsUnit.Point)
    Public FntSansSerif08r As New System.Drawing.Font("MS Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point)
    Public FntSansSerif08i As New System.Drawing.Font("MS Sans Serif", 8.25, FontStyle.Italic, GraphicsUnit.Point)
    Public FntSansSerif08b As New System.Drawing.Font("MS Sans Serif", 8.25, FontStyle.Bold, GraphicsUnit.Point)
    Public FntSansSerif09r As New System.Drawing.Font("MS Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
    Public FntSansSerif09b As New System.Drawing.Font("MS Sans Serif", 9, FontStyle.Bold, GraphicsUnit.Point)
    Public FntRefSansSerif08r As New System.Drawing.Font("MS Reference Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point)

    ''' <summary>
    ''' Despite the Times names, all four use the MS PGothic face at 9.75 points. The last one joins
    ''' Bold and Italic with Or, because FontStyle is a flag set.
    ''' </summary>
    Public FntTimesRegUpr12 As New System.Drawing.Font("MS PGothic", 9.75, FontStyle.Regular, GraphicsUnit.Point)
    Public FntTimesRegIta12 As New System.Drawing.Font("MS PGothic", 9.75, FontStyle.Italic, GraphicsUnit.Point)
    Public FntTimesBldUpr12 As New System.Drawing.Font("MS PGothic", 9.75, FontStyle.Bold, GraphicsUnit.Point)
    Public FntTimesBldIta12 As New System.Drawing.Font("MS PGothic", 9.75, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)

End Module
