''' <summary>
''' Holds the program-wide state that the rest of the code reads and writes directly, since a
''' module's public members can be used anywhere in the project without qualification. These are
''' fixed-bound arrays, a record structure for taxon entries, many scalar settings, and one
''' file-listing helper. Module-level fields are set up when the module is first touched. Strings
''' start as Nothing, numbers as zero and Booleans as False, unless an initializer is given. No
''' member here guards its own consistency, so each caller must keep related counters and arrays in
''' step.
''' </summary>
Module Module1


    ''' <summary>
    ''' Inside this module the name Dictionary means this structure, not the generic collection. Dim
    ''' fields in a Structure are public, and copying a value of it copies all six fields.
    ''' </summary>
    Public Structure Dictionary
        Dim SpecName, Abbrev, TypeID As String
        Dim BugCount As Integer
        Dim BugRelAbund As String
        Dim AbSymbol As String
    End Structure

    ''' <summary>
    ''' Until assigned, this holds Nothing rather than an empty string, so concatenating with it
    ''' works but calling a member on it throws.
    ''' </summary>
    Public LogFileString As String
    ' The data folder: BUGWIN_DIR when it is set, else C:\BugWin.
    Public BugWinDir As String = If(Environment.GetEnvironmentVariable("BUGWIN_DIR"), "C:\BugWin")
    ''' <summary>
    ''' A VB bound is the highest index, so this holds 801 slots, 0 through 800; the same holds for
    ''' every sized array below.
    ''' </summary>
    Public SpecList(800) As String
    Public NumSpec, NumSamp As Integer
    Public SampleList(1000) As String
    Public BELDEZO_Expedition, BELDEZO_Site, BELDEZO_Hole, BELDEZO_FossilType, BELDEZO_Samptype, BELDEZO_Sample_ID, BELDEZO_Top_cm, BELDEZO_Bottom_cm, BELDEZO_Top_Depth_m, BELDEZO_Bottom_Depth_m As String
    Public BELDEZO_Zone_Name, BELDEZO_Zone_Name_Short, BELDEZO_Datum_Name, BELDEZO_Genus_Species_Upper, BELDEZO_Genus_Species_Lower, BELDEZO_BiostratComments As String
    Public SampleTypeArray(6) As String
    Public SampleSizeArray(6) As String
    Public RelAbundGrammarList(10) As String
    Public TaxRelAbund(10) As String
    Public TaxAbundNum(10) As Long
    Public TaxLo(10) As Long
    Public TaxHi(10) As Long
    Public TaxAbundSymb(10) As String
    Public BeepTotAbund As Integer
    Public HasBeepedForTotal As Boolean
    Public LicenseSuccess As Boolean
    Public AbundHistoFormLoadedAlready As Boolean
    ''' <summary>
    ''' Elements of Object arrays start as Nothing and are late-bound when used.
    ''' </summary>
    Public ImpFirstOcc(20) As Object
    Public SignifReocc(20) As Object
    Public BathNum(12) As String
    Public BathDescription(12) As String
    Public IncludeTimeStampinData As Boolean
    Public UserWarnedAboutUnsortedSample As Boolean
    Public SaveAndQuitSampleMode As Boolean
    Public HistoGroupName(20) As Object
    Public HistoGroupTypeID(20) As Object
    Public NumInMast As Integer
    Public NumInMiniDict As Integer
    Public MasterDict As String
    Public CurrentMasterDictRow As Integer
    Public CurrentMasterDictCol As Integer
    Public CurrentMiniDictRow As Integer
    Public CurrentMiniDictCol As Integer
    ''' <summary>
    ''' This is declared without a size, so it stays Nothing until a ReDim gives it one, and
    ''' indexing it before then throws.
    ''' </summary>
    Public Fossil() As Dictionary
    Public CurrentMini, CurrentAbbrev As String
    Public MiniDictColWidth As Integer
    Public NumTaxAbundDefs As Integer
    Public BugBackColor As String
    Public BugTextColor As String

    Public Zone, Age, Ma, BioEvent, Formation As String
    Public CurrentlySelectedBug As String

    Public Paleontologist As String
    Public PaleoCompany As String
    Public PaleonField As Boolean
    Public SetupHasChanged As Boolean
    Public MiniDicHasChanged As Boolean
    Public CSVviewInExcel As Boolean
    Public CallingFromBugBioForm As Boolean
    Public MasterDictSkipMode As Boolean
    Public MultiplierVariable As Single
    Public FinalSampleView_Cancel As Boolean
    Public ShowFinalSampleView As Boolean
    Public SplitSampleChecked As Boolean
    Public SpeechRecogRunning As Boolean
    Public Project, FossType, ClientType, SampType, SampSize, SampPres, ScaleFactor As String
    Public SampleID, LastSample, CoreID, SectionID As String
    Public Interval1, Interval2, SampInterval, ExamInterval As String
    Public FileToOpen, FileToSave, BackupPath As String

    Public ProjectPrefix, Genus, Species As String


    Public SkipAddTaxon As Boolean
    Public RemoveTaxon As Boolean
    Public Full_Abbrev_Mode As String

    Public BugCAD_Path As String

    ''' <summary>
    ''' This is 1501 by 1501 object references, about 2.25 million slots, allocated when the module
    ''' is first used.
    ''' </summary>
    Public SampleDatArray(1500, 1500) As Object
    Public CountDisplayMode As String
    Public NumGridRows, NumGridCols As Integer
    Public CurrentTaxonColWidth, CurrentCountColWidth, CurrentRowHeight As Integer

    Public In_LoadDefaults As Boolean

    Public MiniDictFontSize As Integer
    Public MasterDictFontSize As Integer


    ''' <summary>
    ''' As a structure field, this starts as Color.Empty until something assigns it.
    ''' </summary>
    Public SelectedColor As System.Drawing.Color
    Public SelectedColorText As String

    Public CurrentBathNum As String
    Public CurrentBathDescription As String

    Public LithString, AccessLith As String


    Public BoxHeight As Double
    Public BoxWidth As Double

    Public SavedFromDepth As Integer
    Public SavedToDepth As Integer
    Public SavedTaxon1 As String
    Public SavedTaxon2 As String
    Public SavedTaxon3 As String
    Public SavedTaxon4 As String
    Public SavedTaxon5 As String
    Public SavedTaxon6 As String
    Public SavedTaxon7 As String
    Public SavedTaxon8 As String
    Public SavedTaxon9 As String
    Public SavedTaxon10 As String
    Public SavedTaxon11 As String
    Public SavedTaxon12 As String
    Public SavedTaxon13 As String
    Public SavedTaxon14 As String
    Public SavedTaxon15 As String
    Public SavedTaxon16 As String


    Public SavedTotAbundScale As String
    Public SavedScale1 As String
    Public SavedScale2 As String
    Public SavedScale3 As String
    Public SavedScale4 As String
    Public SavedScale5 As String
    Public SavedScale6 As String
    Public SavedScale7 As String
    Public SavedScale8 As String
    Public SavedScale9 As String
    Public SavedScale10 As String
    Public SavedScale11 As String
    Public SavedScale12 As String
    Public SavedScale13 As String
    Public SavedScale14 As String
    Public SavedScale15 As String
    Public SavedScale16 As String


    Public aryNumericVals(10) As String

    Public arySymbols(10) As String
    Public aryDescriptions(10) As String

    Public AbbrevArray(5000) As String


    ''' <summary>
    ''' Directory.GetFiles with the pattern's letter case ignored, as Windows lists files, so that
    ''' "*.bwd" also finds "X.BWD".
    ''' </summary>
    Public Function GetFilesAnyCase(ByVal Folder As String, ByVal Pattern As String) As String()
        ' GetFiles returns full paths from the top folder only, and only the file-name part is
        ' tested. Both sides are lowercased, so the match does not depend on Option Compare. The
        ' pattern follows Like syntax, where "?" is one character, "#" is one digit and brackets
        ' form character lists. For example, "s#.bwd" matches "S1.BWD" but not "SA.BWD".
        Return IO.Directory.GetFiles(Folder).Where(Function(F) LCase(IO.Path.GetFileName(F)) Like LCase(Pattern)).ToArray()
    End Function

End Module
