' Holds the calculator's shared state and its startup in one class of Shared members. That state
' covers the year-indexed tax and social-insurance tables, the input, output and intermediate
' fields that the per-year wage-tax routines read and write, and the dispatchers that pick a
' routine by JAHR. Main first reads the feature codes from Range.dat and the general settings XML.
' It then fills the tables through Parameter, ParameterSV and upPAP2006_TABBelegungen, and only
' after that lets EinstellungenSV.xml overwrite the MaxJahr social-insurance row, so the file's
' values win over the built-in ones. A form sets JAHR and the inputs and then calls LStWeiche,
' which clears the intermediate fields before running the year's routine; SolZWeiche, TarifWeiche
' and the church-tax helpers then work on what is left in these fields. Because every field is
' Shared, two calculations running at the same time would overwrite each other's values.
Imports System.IO
Imports System.IO.Directory
Imports System.Xml


''' <summary>
''' Acts as a global module: every member is Shared or Const, and no instance is created anywhere in
''' this class. MaxJahr is both the upper bound of every year-indexed array (indices 0 to MaxJahr,
''' indexed directly by calendar year) and the year whose branch in each dispatcher runs the newest
''' routine. Raising it therefore moves those branches, and the last row of every table, to the new
''' year.
''' </summary>
Public Class clMain

    'GLOBALS
    Public Const MaxJahr As Integer = 2016
    Public Const KURS As Double = 1.95583
    ''' <summary>
    ''' Built from MaxJahr and reused in the storage path root below. A new MaxJahr therefore makes
    ''' the program read its settings from a new folder and use the defaults in upLesenXml and
    ''' upLesenXmlSV until files exist there.
    ''' </summary>
    Public Shared ReadOnly Programmname As String = "Kompakt-Rechner LSt & ESt " & Convert.ToString(MaxJahr)
    Public Shared ReadOnly ProgrammnameKurz As String = "Kompakt-Rechner"
    Public Shared ReadOnly ProgrammnameSpeichern As String = "KompaktRechner"
    Public Shared ReadOnly Verlagsname As String = "ALLEVIO"
    Public Shared ReadOnly Versionsdatum As String = "20160218"

    Public Shared counter As Integer
    Public Shared Fensterzähler As Integer = 0
    ''' <summary>
    ''' Counts the feature codes that upBerechtigungen finds; the NET code adds 2 and each other
    ''' feature code adds 1, while CODEforALL adds nothing. A count of 0 together with CODEforALL
    ''' False makes upBerechtigungen report a broken Range.dat, and Menü hides single entries only
    ''' when the count is at least 1.
    ''' </summary>
    Public Shared codecounter As Integer = 0
    ''' <summary>
    ''' Each flag is set True by upBerechtigungen when its code occurs in Range.dat. Menü reads the
    ''' flags to hide menu entries and Main reads them to choose the start form; CODEforALL
    ''' additionally enables the command-line switches and the configurable start window.
    ''' </summary>
    Public Shared CODEforALL As Boolean = False
    Public Shared CODEforEST As Boolean = False
    Public Shared CODEforLST As Boolean = False
    Public Shared CODEforTAR As Boolean = False
    Public Shared CODEforFAM As Boolean = False
    Public Shared CODEforLKW As Boolean = False
    Public Shared CODEforNET As Boolean = False
    Public Shared CODEforNET2010 As Boolean = False
    Public Shared CODEforGRA As Boolean = False
    Public Shared CODEforGRA2010 As Boolean = False
    Public Shared CODEforLPF As Boolean = False
    Public Shared CODEforVFB As Boolean = False
    Public Shared CODEforMUF As Boolean = False
    Public Shared CODEforMUG As Boolean = False
    Public Shared CODEforMUL As Boolean = False
    ''' <summary>
    ''' Start form name and title-image switch, both set by upLesenXml and read only by Main. They
    ''' fall back to "Hauptmenü" and True whenever the settings file cannot be read.
    ''' </summary>
    Private Shared Startfenster As String
    Private Shared Titelbild As Boolean
    ''' <summary>
    ''' upLesenXmlSV sets this True again whenever EinstellungenSV.xml cannot be read; it already
    ''' starts out True.
    ''' </summary>
    Public Shared Reset As Boolean = True

    ''' <summary>
    ''' Settings folder under the user's roaming application data, with one folder per Programmname.
    ''' upLesenXml and upLesenXmlSV create it when the directory is missing.
    ''' </summary>
    Public Shared root As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ALLEVIO\" & Programmname & "\Ablage"
    ''' <summary>
    ''' Folder of the executable; upBerechtigungen expects Range.dat here.
    ''' </summary>
    Public Shared root2 As String = Application.StartupPath

    Public Shared absender As Object
    Public Shared GrossWageEntry As Double = 0
    Public Shared SONSTENT As Double = 0
    Public Shared KVSatzKasse As Double

    Public Shared HealthSurcharge As Double = 0
    Public Shared Pfad As String

    ''' <summary>
    ''' Indices run from 0 to 36; upPAP2006_TABBelegungen fills 1 to 36 and leaves index 0 as
    ''' Nothing.
    ''' </summary>
    Public Shared TAB1(36), TAB2(36), TAB3(36), TAB4(36), TAB5(36) As Object

    Public Shared TaxWeights(4) As Double

    ''' <summary>
    ''' Indexed by calendar year, e.g. KinderFB(2015). Years without a line in Parameter keep 0 in
    ''' the Integer and Single arrays and Nothing in the Object arrays.
    ''' </summary>
    Public Shared KinderFB(MaxJahr), BetreuFB(MaxJahr), BehindertFB(MaxJahr) As Object, SolidarityRateTable(MaxJahr) As Single
    Public Shared GrundFB(MaxJahr), SplittingFB(MaxJahr), Kindergeld1(MaxJahr), Kindergeld2(MaxJahr), Kindergeld3(MaxJahr), Kindergeld4(MaxJahr), Kindergeld5(MaxJahr), Eigenverdienst(MaxJahr) As Integer
    ''' <summary>
    ''' Filled by ParameterSV from 1999 onward; the MaxJahr entries may afterwards be replaced from
    ''' EinstellungenSV.xml.
    ''' </summary>
    Public Shared BeitragssatzRV(MaxJahr), BeitragssatzKV(MaxJahr), BeitragssatzPV(MaxJahr), BeitragssatzPV2(MaxJahr), BeitragssatzAV(MaxJahr), BeitragssatzUV(MaxJahr), KVSonderbeitragSatz(MaxJahr), Faktor(MaxJahr) As Object
    ''' <summary>
    ''' Second index 0 receives the values read from the XML nodes ending in "alt", and index 1
    ''' those ending in "neu". This holds both for the table in ParameterSV and for upLesenXmlSV.
    ''' </summary>
    Public Shared PensionAssessmentCeiling(MaxJahr, 1), HealthAssessmentCeiling(MaxJahr, 1), CareAssessmentCeiling(MaxJahr, 1), UnemploymentAssessmentCeiling(MaxJahr, 1), AccidentAssessmentCeiling(MaxJahr, 1) As Object
    Public Shared GesamtSVBeitrSatz(MaxJahr) As Object
    Public Shared WageTaxTable(6) As Double
    '__________________________________________APEIN______________________________________________________________
    Public Shared ALTER1 As Byte
    ''' <summary>
    ''' APEIN block: inputs that the forms set before a calculation. InputClear resets most of them;
    ''' StatusIndicator is reset by InternClear instead.
    ''' </summary>
    Public Shared HINZUR As Object
    Public Shared JFREIB As Double
    Public Shared AnnualAddition As Double
    Public Shared AnnualGrossWage As Double
    Public Shared AnnualPension As Double
    Public Shared PensionInsuranceStatus As Byte
    Public Shared PayPeriod As Byte
    Public Shared ChurchTaxFlag As Byte
    Public Shared GrossWage As Object
    Public Shared GrossWageEu As Object
    Public Shared SONSTB As Double
    Public Shared TaxClass As Byte
    Public Shared Pension As Object
    Public Shared PensionEu As Object
    Public Shared PensionMonth As Object
    Public Shared PensionSpecial As Object
    Public Shared PensionExempt As Double
    Public Shared CompensationPayment As Double
    Public Shared WFUNDF As Object
    Public Shared ChildAllowanceCount As Single
    Public Shared PensionMonthCount As Integer
    Public Shared StatusIndicator As Byte
    Public Shared AgeReliefStartYear As Integer
    Public Shared STERBE As Double
    Public Shared PensionStartYear As Integer
    Public Shared VKAPA As Double
    Public Shared PeriodAllowance As Object
    Public Shared PeriodAddition As Object
    Public Shared FactorMethodFlag As Byte
    Public Shared AgeReliefYears As Byte
    Public Shared ENTSCH As Double
    Public Shared ScalingFactor As Double
    Public Shared PrivateHealthPremium As Integer
    Public Shared PrivateHealthFlag As Byte
    Public Shared CareInsuranceState As Byte
    Public Shared CareInsuranceSurcharge As Byte
    '__________________________________________APAUS______________________________________________________________
    Public Shared ChurchTaxBase As Double
    ''' <summary>
    ''' APAUS block, together with ChurchTaxBase just above. Neither InternClear nor InputClear
    ''' touches these fields, so the previous calculation's values stay until a routine overwrites
    ''' them.
    ''' </summary>
    Public Shared ChurchTaxBaseEu As Double
    Public Shared ChurchTaxBaseSpecial As Double
    Public Shared ChurchTaxBaseLevy As Double
    Public Shared WageTaxPeriod As Double
    Public Shared LSTEU As Double
    Public Shared LZALOG As Double
    Public Shared WageTaxSurcharge As Double
    Public Shared LZALUG As Double
    Public Shared SolidarityTaxPeriod As Double
    Public Shared SolidarityTaxEu As Double
    Public Shared SolidarityTaxSpecial As Double
    Public Shared SolidarityTaxVariable As Double
    Public Shared TaxSupplement As Double
    Public Shared TaxVariable As Double
    Public Shared HealthInsurancePeriod As Double
    Public Shared HealthInsuranceOther As Double
    '__________________________________________INTERN_____________________________________________________________
    Public Shared ALTE As Double
    ''' <summary>
    ''' INTERN block: every field from ALTE down to AnnualTaxablePension is zeroed by InternClear at
    ''' the start of each LStWeiche call, so a year's routine starts with all of them at 0.
    ''' </summary>
    Public Shared EmployeeLumpSum As Integer
    Public Shared ANTEIL1 As Double
    Public Shared ANTEIL2 As Double
    Public Shared AssessmentBase As Double
    Public Shared DIFF As Double
    Public Shared PensionRelief As Double
    Public Shared HouseholdAllowance As Integer
    Public Shared SingleParentAllowance As Integer
    Public Shared PensionReliefSupplement As Double
    Public Shared AnnualAssessmentBase As Double
    Public Shared AnnualTaxable As Double
    Public Shared ChildAllowanceTotal As Double
    Public Shared TariffCode As Byte
    Public Shared WageTaxAnnual As Double
    Public Shared WageTaxPeriodSpecial As Double
    Public Shared WageTaxPart1 As Double
    Public Shared WageTaxPart2 As Double
    Public Shared WageTaxPart3 As Double
    Public Shared MIST As Double
    Public Shared Allowance As Double
    Public Shared GrossWagePeriod As Double
    Public Shared GrossWagePeriodV As Double
    Public Shared GrossWageOther As Double
    Public Shared GrossWageU As Double
    Public Shared RUND As Double
    Public Shared ComputedValue As Object
    Public Shared SpecialExpensesLumpSum As Integer
    Public Shared SolidarityFreeAmount As Double
    Public Shared SolidarityAnnual As Double
    Public Shared SOLZMIN As Double
    Public Shared Tax As Double
    Public Shared Tax1 As Double
    Public Shared Tax2 As Double
    Public Shared PensionBase As Double
    Public Shared MaxInsuranceDeduction As Double
    Public Shared InsuranceLumpSum As Double
    Public Shared InsuranceLumpSumN As Double
    Public Shared InsuranceLumpSum1 As Double
    Public Shared InsuranceLumpSum2 As Double
    Public Shared InsuranceLumpSumShort As Double
    Public Shared InsuranceLumpSumMax1 As Double
    Public Shared InsuranceLumpSumMax2 As Double
    Public Shared VSPO As Double
    Public Shared VSPREST As Double
    Public Shared InsuranceLumpSumPrevious As Double
    Public Shared Amount As Double
    Public Shared AuxiliaryValue As Double
    Public Shared TaxableGrossWage As Double
    Public Shared TaxableGrossWagePension As Double
    Public Shared TaxableGrossWagePension1 As Double
    Public Shared TariffAllowance As Double
    Public Shared TaxableIncome As Double
    Public Shared TaxRounded As Double
    Public Shared TaxRoundedX As Double
    Public Shared HOCH As Double
    Public Shared VERGL As Double
    Public Shared PensionReliefMax As Double
    Public Shared LoopIndexJ As Integer
    Public Shared LoopIndexK As Integer
    Public Shared TaxablePension As Object
    Public Shared PensionReliefSpecial As Object
    Public Shared PensionReliefSupplementSpecial As Object
    Public Shared PensionReliefSupplementOther As Object
    Public Shared HBALTE As Object
    Public Shared PensionReliefSupplementMax As Object
    Public Shared PensionReliefSupplementMaxSpecial As Object
    Public Shared AnnualWageTaxAllowance As Object
    Public Shared AnnualWageTaxAddition As Object
    Public Shared VmtIndicator As Byte
    Public Shared LSTOSO As Object
    Public Shared LSTSO As Object
    Public Shared PensionBaseSpecial As Object
    Public Shared AnnualTaxableGross As Object
    Public Shared TaxableGrossOther As Object
    Public Shared TaxableGrossVmt As Object
    Public Shared TariffAllowanceOther As Object
    Public Shared AnnualTaxablePension As Object

    ''' <summary>
    ''' Every field from here to BasicAllowance is also zeroed by InternClear, except ZVEFAKTOR,
    ''' ZuflussImDezember2011 and Dezember2015.
    ''' </summary>
    Public Shared STOVMT As Object
    Public Shared HealthRateEmployer As Double
    Public Shared HealthRateEmployee As Double
    Public Shared CareRateEmployer As Double
    Public Shared CareRateEmployee As Double
    Public Shared ZVEFAKTOR As Double
    ''' <summary>
    ''' This switch and Dezember2015 are cleared by neither reset routine. They keep their last
    ''' value across calculations and choose the routine LStWeiche runs for 2011 and 2015.
    ''' </summary>
    Public Shared ZuflussImDezember2011 As Boolean
    Public Shared HealthInsuranceAmount As Double
    Public Shared InsuranceLumpSum3 As Double
    Public Shared AssessmentCeilingHealthCare As Double
    Public Shared AssessmentCeilingPensionPap As Double
    Public Shared RVSATZAN As Double
    Public Shared TaxBenefitPreInsurance As Double

    Public Shared JWLSTA As Double
    Public Shared AnnualWageTaxN As Double
    Public Shared AnnualSolidarityA As Double
    Public Shared AnnualSolidarityN As Double
    Public Shared AnnualChurchTaxA As Double
    Public Shared AnnualChurchTaxN As Double
    Public Shared LoopCount As Integer
    Public Shared TaxClass5Limit1 As Double
    Public Shared TaxClass5Limit2 As Double
    Public Shared TaxClass5Limit3 As Double
    Public Shared TaxableGrossPensionMonth As Double
    Public Shared Dezember2015 As Boolean

    Public Shared PensionFreeAmount As Double
    Public Shared PensionFreeAmountS1 As Double
    Public Shared PensionFreeAmountS2 As Double
    Public Shared WeightedPensionFree As Double
    Public Shared WeightedPensionFreeOther As Double
    Public Shared WeightedPensionFreeMonth As Double
    Public Shared BasicAllowance As Double

    Public Shared EStGrenz, Spitzensteuersatz, asSolZGrenz, KiSt8Grenz, KiSt9Grenz, STGrenz As Object
    Public Shared IncomeTax As Object
    Public Shared EStMaßstab As Object
    Public Shared EStMerker As Object
    ''' <summary>
    ''' Chooses the branch in LStWeiche, SolZWeiche and TarifWeiche and the row of the year tables.
    ''' For a year before 1996, LStWeiche and SolZWeiche run nothing.
    ''' </summary>
    Public Shared JAHR As Integer
    Public Shared Kinder, Betreu, Kinderfreibetrag As Object
    Public Shared KiStSatz As Byte
    ''' <summary>
    ''' ChurchTax8 and ChurchTax9 hold the result of whichever of LStKirchensteuer or
    ''' EStKirchensteuer ran last; Kappung is set by ParameterBundesland.
    ''' </summary>
    Public Shared ChurchTax8, ChurchTax9, Kappung, FullAmount, HALB, BetreuHALB, BetreuGANZ, BehindertHALB, BehindertGANZ, SolZ As Object
    ''' <summary>
    ''' Divisor in TarifWeiche. It is copied there into the Byte TariffCode, which is later used to
    ''' multiply the rounded share back up.
    ''' </summary>
    Public Shared Splitting As Byte
    ''' <summary>
    ''' Both input and output of TarifWeiche: it arrives as the full taxable income and leaves as
    ''' the rounded share times Splitting.
    ''' </summary>
    Public Shared TaxableIncomeSplit As Object
    Public Shared zvEKMaßstab As Object
    Public Shared zvEKMerker As Object
    Public Shared Anmerkung As String

    Public Shared Schalter As Boolean
    Public Shared Details As Boolean
    Public Shared RUCK As Integer
    Public Shared VAR As Object
    Public Shared NetFlag As Object
    ''' <summary>
    ''' ParameterBundesland sets this to 1 for Berlin Ost, Brandenburg, Mecklenburg-Vorpommern,
    ''' Sachsen, Sachsen-Anhalt and Thüringen, and to 0 for the other names it knows.
    ''' </summary>
    Public Shared Bundesland As Integer
    Public Shared Religion As Integer
    Public Shared Tabelle As Integer
    Public Shared Sachsen As Integer
    Public Shared AccessSwitcher As Integer
    Public Shared BesondereTab As Boolean
    Public Shared BRUTTO As Object
    Public Shared Netto As Double
    Public Shared ZEITRAUM As Single
    Public Shared STKLSchalter As Integer
    Public Shared EStDruck, SolZDruck, KiSt8Druck, KiSt9Druck, EStMaßstabDruck, zvEKMerkerDruck, DruckerNummer As Object
    Public Shared TabAuswahl As Object

    Public Shared KVAktuell As Object

    ''' <summary>
    ''' Turns a late-bound value into a Double. Nothing becomes 0, and multiplying by 1 makes the
    ''' runtime convert a boxed number or numeric string into a number before the Double return.
    ''' Text that cannot be read as a number throws an InvalidCastException at the multiplication.
    ''' </summary>
    Public Shared Function BETRAG(ByVal X As Object) As Double
        If X = Nothing Then X = 0
        X = X * 1
        Return X
    End Function


    ''' <summary>
    ''' The parameter hides the Shared field counter, so the caller's value decides, not
    ''' clMain.counter. The application ends only when it is 0. Main starts the message loop
    ''' without a main form, so this call is what ends the process.
    ''' </summary>
    Public Shared Sub ProgrammBeenden(ByVal counter As Int16)
        '
        'Programm nur Beenden, falls das HauptMenü vorher geschlossen wurde.
        '
        If counter = 0 Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Zeroes the INTERN block and the later working fields, so every LStWeiche run starts from the
    ''' same state. Without it, a routine that adds to one of these fields would add onto the
    ''' previous calculation's value. Object fields receive a boxed 0 rather than Nothing.
    ''' </summary>
    Public Shared Sub InternClear()
        '_____________________________________ Intern ________________________________________________
        ALTE = 0
        EmployeeLumpSum = 0
        ANTEIL1 = 0
        ANTEIL2 = 0
        AssessmentBase = 0
        DIFF = 0
        SingleParentAllowance = 0
        PensionRelief = 0
        PensionReliefSupplement = 0
        HouseholdAllowance = 0
        PensionReliefMax = 0
        AnnualAssessmentBase = 0
        AnnualTaxable = 0
        ' StatusIndicator belongs to the APEIN block, so it is reset on every LStWeiche call even
        ' though InputClear leaves it unchanged.
        StatusIndicator = 0
        ChildAllowanceTotal = 0
        TariffCode = 0
        WageTaxAnnual = 0
        WageTaxPeriodSpecial = 0
        WageTaxPart1 = 0
        WageTaxPart2 = 0
        WageTaxPart3 = 0
        MIST = 0
        Allowance = 0
        GrossWagePeriod = 0
        GrossWagePeriodV = 0
        GrossWageOther = 0
        GrossWageU = 0
        RUND = 0
        ComputedValue = 0
        SpecialExpensesLumpSum = 0
        SolidarityFreeAmount = 0
        SolidarityAnnual = 0
        SOLZMIN = 0
        Tax = 0
        Tax1 = 0
        Tax2 = 0
        PensionBase = 0
        MaxInsuranceDeduction = 0
        InsuranceLumpSum = 0
        InsuranceLumpSumN = 0
        InsuranceLumpSum1 = 0
        InsuranceLumpSum2 = 0
        InsuranceLumpSumShort = 0
        InsuranceLumpSumMax1 = 0
        InsuranceLumpSumMax2 = 0
        VSPO = 0
        VSPREST = 0
        InsuranceLumpSumPrevious = 0
        Amount = 0
        AuxiliaryValue = 0
        TaxableGrossWage = 0
        TaxableGrossWagePension = 0
        TaxableGrossWagePension1 = 0
        TariffAllowance = 0
        TaxableIncome = 0
        TaxRounded = 0
        TaxRoundedX = 0
        HOCH = 0
        VERGL = 0
        '
        TaxablePension = 0
        LoopIndexJ = 0
        LoopIndexK = 0
        ' This field and the Object-typed fields after it receive a boxed Integer 0, so later
        ' late-bound arithmetic on them starts from a number instead of Nothing.
        PensionReliefSpecial = 0
        PensionReliefSupplementSpecial = 0
        PensionReliefSupplementOther = 0
        HBALTE = 0
        PensionReliefSupplementMax = 0
        PensionReliefSupplementMaxSpecial = 0
        AnnualWageTaxAllowance = 0
        AnnualWageTaxAddition = 0
        VmtIndicator = 0
        LSTOSO = 0
        LSTSO = 0
        PensionBaseSpecial = 0
        AnnualTaxableGross = 0
        TaxableGrossOther = 0
        TaxableGrossVmt = 0
        TariffAllowanceOther = 0
        AnnualTaxablePension = 0
        '
        '_____________________________________ Object ________________________________________________
        '
        STOVMT = 0
        '
        '_____________________________________ Double ________________________________________________
        '
        HealthRateEmployer = 0
        HealthRateEmployee = 0
        CareRateEmployer = 0
        CareRateEmployee = 0
        '
        InsuranceLumpSum3 = 0
        HealthInsuranceAmount = 0
        '
        AssessmentCeilingHealthCare = 0
        AssessmentCeilingPensionPap = 0
        RVSATZAN = 0
        TaxBenefitPreInsurance = 0
        '
        JWLSTA = 0
        AnnualWageTaxN = 0
        AnnualSolidarityA = 0
        AnnualSolidarityN = 0
        AnnualChurchTaxA = 0
        AnnualChurchTaxN = 0
        LoopCount = 0
        TaxClass5Limit1 = 0
        TaxClass5Limit2 = 0
        TaxClass5Limit3 = 0
        TaxableGrossPensionMonth = 0
        PensionFreeAmount = 0
        PensionFreeAmountS1 = 0
        PensionFreeAmountS2 = 0
        WeightedPensionFree = 0
        WeightedPensionFreeOther = 0
        WeightedPensionFreeMonth = 0
        BasicAllowance = 0
    End Sub

    ''' <summary>
    ''' Resets the APEIN inputs. TaxClass, PayPeriod, AgeReliefStartYear, PensionStartYear and
    ''' AgeReliefYears are not reset, so they keep whatever the form last set.
    ''' </summary>
    Public Shared Sub InputClear()
        'NOTWENDIGE LöschFunk
        '
        ALTER1 = 0
        HINZUR = 0
        JFREIB = 0
        AnnualAddition = 0
        AnnualGrossWage = 0
        AnnualPension = 0
        PensionInsuranceStatus = 0
        ' Unlike its neighbours, ChurchTaxFlag resets to 1, not 0.
        ChurchTaxFlag = 1
        GrossWage = 0
        GrossWageEu = 0
        SONSTB = 0
        Pension = 0
        PensionEu = 0
        PensionMonth = 0
        PensionSpecial = 0
        PensionExempt = 0
        CompensationPayment = 0
        WFUNDF = 0
        ChildAllowanceCount = 0
        PensionMonthCount = 0
        STERBE = 0
        VKAPA = 0
        PeriodAllowance = 0
        PeriodAddition = 0
        FactorMethodFlag = 0
        ENTSCH = 0
        ' ScalingFactor also resets to 1 rather than 0.
        ScalingFactor = 1
        PensionInsuranceStatus = 0
        PrivateHealthPremium = 0
        PrivateHealthFlag = 0
        CareInsuranceState = 0
        CareInsuranceSurcharge = 0
        ' These three fields are declared in the GLOBALS block but are cleared together with the
        ' inputs.
        GrossWageEntry = 0
        SONSTENT = 0
        HealthSurcharge = 0
    End Sub

    ''' <summary>
    ''' Fills the family-relief and basic-tariff tables for 1996 through MaxJahr; Main calls it
    ''' before any form can start a calculation. Each table's last row is written with MaxJahr as
    ''' its index. Raising MaxJahr therefore moves that row to the new year and leaves the old
    ''' year's entry at its default unless a line for that year is added.
    ''' </summary>
    Public Shared Sub Parameter()
        'FAMILIENLEISTUNGSAUSGLEICH
        'Kinderfreibetraege ab 1996
        'JAHR, Kinderfreibetrag
        KinderFB(1996) = 522
        ' No line sets years before 1996, so a lookup for such a year returns the array default.
        KinderFB(1997) = 576
        KinderFB(1998) = 576
        KinderFB(1999) = 576
        KinderFB(2000) = 576
        KinderFB(2001) = 576
        KinderFB(2002) = 304
        KinderFB(2003) = 304
        KinderFB(2004) = 304
        KinderFB(2005) = 304
        KinderFB(2006) = 304
        KinderFB(2007) = 304
        KinderFB(2008) = 304
        KinderFB(2009) = 322
        KinderFB(2010) = 364
        KinderFB(2011) = 364
        KinderFB(2012) = 364
        KinderFB(2013) = 364
        KinderFB(2014) = 364
        KinderFB(2015) = 376
        KinderFB(MaxJahr) = 384
        'BetreuungsFreibetraege ab 2000
        'JAHR, Betreuungsfreibetrag
        BetreuFB(1996) = 0
        BetreuFB(1997) = 0
        BetreuFB(1998) = 0
        BetreuFB(1999) = 0
        BetreuFB(2000) = 252
        BetreuFB(2001) = 252
        BetreuFB(2002) = 180
        BetreuFB(2003) = 180
        BetreuFB(2004) = 180
        BetreuFB(2005) = 180
        BetreuFB(2006) = 180
        BetreuFB(2007) = 180
        BetreuFB(2008) = 180
        BetreuFB(2009) = 180
        BetreuFB(2010) = 220
        BetreuFB(2011) = 220
        BetreuFB(2012) = 220
        BetreuFB(2013) = 220
        BetreuFB(2014) = 220
        BetreuFB(2015) = 220
        BetreuFB(MaxJahr) = 220
        'BehindertFreibetraege ab 2000
        'Jahr,Behindertenfreibetrag
        BehindertFB(1996) = 0
        ' Non-zero only for 2000 and 2001.
        BehindertFB(1997) = 0
        BehindertFB(1998) = 0
        BehindertFB(1999) = 0
        BehindertFB(2000) = 90
        BehindertFB(2001) = 90
        BehindertFB(2002) = 0
        BehindertFB(2003) = 0
        BehindertFB(2004) = 0
        BehindertFB(2005) = 0
        BehindertFB(2006) = 0
        BehindertFB(2007) = 0
        BehindertFB(2008) = 0
        BehindertFB(2009) = 0
        BehindertFB(2010) = 0
        BehindertFB(2011) = 0
        BehindertFB(2012) = 0
        BehindertFB(2013) = 0
        BehindertFB(2014) = 0
        BehindertFB(2015) = 0
        BehindertFB(MaxJahr) = 0
        'Kindergeld ab 1996
        'JAHR, KG1,KG2,KG3,KG4,KG5
        Kindergeld1(1996) = 200 : Kindergeld2(1996) = 200 : Kindergeld3(1996) = 300 : Kindergeld4(1996) = 350 : Kindergeld5(1996) = 0
        ' Each line sets five amounts for one year; the fifth amount is non-zero only for 2000 and
        ' 2001.
        Kindergeld1(1997) = 220 : Kindergeld2(1997) = 220 : Kindergeld3(1997) = 300 : Kindergeld4(1997) = 350 : Kindergeld5(1997) = 0
        Kindergeld1(1998) = 220 : Kindergeld2(1998) = 220 : Kindergeld3(1998) = 300 : Kindergeld4(1998) = 350 : Kindergeld5(1998) = 0
        Kindergeld1(1999) = 250 : Kindergeld2(1999) = 250 : Kindergeld3(1999) = 300 : Kindergeld4(1999) = 350 : Kindergeld5(1999) = 0
        Kindergeld1(2000) = 270 : Kindergeld2(2000) = 270 : Kindergeld3(2000) = 300 : Kindergeld4(2000) = 350 : Kindergeld5(2000) = 30
        Kindergeld1(2001) = 270 : Kindergeld2(2001) = 270 : Kindergeld3(2001) = 300 : Kindergeld4(2001) = 350 : Kindergeld5(2001) = 30
        Kindergeld1(2002) = 154 : Kindergeld2(2002) = 154 : Kindergeld3(2002) = 154 : Kindergeld4(2002) = 179 : Kindergeld5(2002) = 0
        Kindergeld1(2003) = 154 : Kindergeld2(2003) = 154 : Kindergeld3(2003) = 154 : Kindergeld4(2003) = 179 : Kindergeld5(2003) = 0
        Kindergeld1(2004) = 154 : Kindergeld2(2004) = 154 : Kindergeld3(2004) = 154 : Kindergeld4(2004) = 179 : Kindergeld5(2004) = 0
        Kindergeld1(2005) = 154 : Kindergeld2(2005) = 154 : Kindergeld3(2005) = 154 : Kindergeld4(2005) = 179 : Kindergeld5(2005) = 0
        Kindergeld1(2006) = 154 : Kindergeld2(2006) = 154 : Kindergeld3(2006) = 154 : Kindergeld4(2006) = 179 : Kindergeld5(2006) = 0
        Kindergeld1(2007) = 154 : Kindergeld2(2007) = 154 : Kindergeld3(2007) = 154 : Kindergeld4(2007) = 179 : Kindergeld5(2007) = 0
        Kindergeld1(2008) = 154 : Kindergeld2(2008) = 154 : Kindergeld3(2008) = 154 : Kindergeld4(2008) = 179 : Kindergeld5(2008) = 0
        Kindergeld1(2009) = 164 : Kindergeld2(2009) = 164 : Kindergeld3(2009) = 170 : Kindergeld4(2009) = 195 : Kindergeld5(2009) = 0
        Kindergeld1(2010) = 184 : Kindergeld2(2010) = 184 : Kindergeld3(2010) = 190 : Kindergeld4(2010) = 215 : Kindergeld5(2010) = 0
        Kindergeld1(2011) = 184 : Kindergeld2(2011) = 184 : Kindergeld3(2011) = 190 : Kindergeld4(2011) = 215 : Kindergeld5(2011) = 0
        Kindergeld1(2012) = 184 : Kindergeld2(2012) = 184 : Kindergeld3(2012) = 190 : Kindergeld4(2012) = 215 : Kindergeld5(2012) = 0
        Kindergeld1(2013) = 184 : Kindergeld2(2013) = 184 : Kindergeld3(2013) = 190 : Kindergeld4(2013) = 215 : Kindergeld5(2013) = 0
        Kindergeld1(2014) = 184 : Kindergeld2(2014) = 184 : Kindergeld3(2014) = 190 : Kindergeld4(2014) = 215 : Kindergeld5(2014) = 0
        Kindergeld1(2015) = 188 : Kindergeld2(2015) = 188 : Kindergeld3(2015) = 194 : Kindergeld4(2015) = 219 : Kindergeld5(2015) = 0
        Kindergeld1(MaxJahr) = 190 : Kindergeld2(MaxJahr) = 190 : Kindergeld3(MaxJahr) = 196 : Kindergeld4(MaxJahr) = 221 : Kindergeld5(MaxJahr) = 0

        'Eigenverdienstgrenze ab 2002
        'JAHR, Eigenverdienstgrenze
        Eigenverdienst(2002) = 7188
        ' The table starts in 2002, so every earlier year reads 0.
        Eigenverdienst(2003) = 7188
        Eigenverdienst(2004) = 7680
        Eigenverdienst(2005) = 7680
        Eigenverdienst(2006) = 7680
        Eigenverdienst(2007) = 7680
        Eigenverdienst(2008) = 7680
        Eigenverdienst(2009) = 7680
        Eigenverdienst(2010) = 8004
        Eigenverdienst(2011) = 8004
        Eigenverdienst(2012) = 8004
        Eigenverdienst(2013) = 8004
        Eigenverdienst(2014) = 8004
        Eigenverdienst(2015) = 8004
        Eigenverdienst(MaxJahr) = 8004

        'Grundfreibetraege ab 1996
        'JAHR, Grundfreibetrag
        GrundFB(1996) = 12095
        GrundFB(1997) = 12095
        GrundFB(1998) = 12365
        GrundFB(1999) = 13067
        GrundFB(2000) = 13499
        GrundFB(2001) = 14093
        GrundFB(2002) = 7235
        GrundFB(2003) = 7235
        GrundFB(2004) = 7427
        GrundFB(2005) = 7427
        GrundFB(2006) = 7427
        GrundFB(2007) = 7427
        GrundFB(2008) = 7427
        GrundFB(2009) = 7427
        GrundFB(2010) = 8004
        GrundFB(2011) = 8004
        GrundFB(2012) = 8004
        GrundFB(2013) = 8004
        GrundFB(2014) = 8354
        GrundFB(2015) = 8472
        GrundFB(MaxJahr) = 8652

        'Splittingfaktoren ab 1996
        'JAHR,Splittingfaktor
        SplittingFB(1996) = 24191
        ' From 2010 on, each entry is exactly twice the GrundFB of the same year (2016: 2 × 8652 =
        ' 17304). For 1996 to 2009 each entry differs from twice GrundFB by one, e.g. 1996: 2 ×
        ' 12095 = 24190 against 24191, and 2004: 2 × 7427 = 14854 against 14853.
        SplittingFB(1997) = 24191
        SplittingFB(1998) = 24731
        SplittingFB(1999) = 26135
        SplittingFB(2000) = 26999
        SplittingFB(2001) = 28187
        SplittingFB(2002) = 14471
        SplittingFB(2003) = 14471
        SplittingFB(2004) = 14853
        SplittingFB(2005) = 14853
        SplittingFB(2006) = 14853
        SplittingFB(2007) = 14853
        SplittingFB(2008) = 14853
        SplittingFB(2009) = 14853
        SplittingFB(2010) = 16008
        SplittingFB(2011) = 16008
        SplittingFB(2012) = 16008
        SplittingFB(2013) = 16008
        SplittingFB(2014) = 16708
        SplittingFB(2015) = 16944
        SplittingFB(MaxJahr) = 17304

        'SolZSaetze ab 1996
        'JAHR, SolZsatz
        SolidarityRateTable(1996) = 7.5
        ' Stored as Single values: 7.5 for 1996 and 1997, and 5.5 for every year from 1998 through
        ' MaxJahr.
        SolidarityRateTable(1997) = 7.5
        SolidarityRateTable(1998) = 5.5
        SolidarityRateTable(1999) = 5.5
        SolidarityRateTable(2000) = 5.5
        SolidarityRateTable(2001) = 5.5
        SolidarityRateTable(2002) = 5.5
        SolidarityRateTable(2003) = 5.5
        SolidarityRateTable(2004) = 5.5
        SolidarityRateTable(2005) = 5.5
        SolidarityRateTable(2006) = 5.5
        SolidarityRateTable(2007) = 5.5
        SolidarityRateTable(2008) = 5.5
        SolidarityRateTable(2009) = 5.5
        SolidarityRateTable(2010) = 5.5
        SolidarityRateTable(2011) = 5.5
        SolidarityRateTable(2012) = 5.5
        SolidarityRateTable(2013) = 5.5
        SolidarityRateTable(2014) = 5.5
        SolidarityRateTable(2015) = 5.5
        SolidarityRateTable(MaxJahr) = 5.5

    End Sub

    ''' <summary>
    ''' Applies one year's basic tariff to a single share of the taxable income. It divides
    ''' TaxableIncomeSplit by Splitting, rounds the share as that year requires, puts it in Amount,
    ''' calls the year's UPTAB routine and copies Tax into IncomeTax. Finally TaxableIncomeSplit is
    ''' set to the rounded share times the divisor, so callers see the rounded full income while
    ''' IncomeTax remains the tax on one share.
    ''' </summary>
    Public Shared Sub TarifWeiche()

        TaxableIncomeSplit = TaxableIncomeSplit / Splitting

        If JAHR = 2002 Or JAHR = 2003 Then
            ' For 2002 and 2003 the share is rounded down to a multiple of 36: 25000 / 36 =
            ' 694.44, so the share becomes 694 × 36 = 24984.
            TaxableIncomeSplit = Int(TaxableIncomeSplit / 36) * 36
        End If
        If JAHR >= 2004 Then
            ' From 2004 on only the fraction is dropped, so 25000.75 becomes 25000; years before
            ' 2002 are not rounded at all.
            TaxableIncomeSplit = Int(TaxableIncomeSplit)
        End If

        ' Keeps the divisor so the last line can rebuild the full income from the share.
        TariffCode = Splitting
        Amount = CDbl(TaxableIncomeSplit)

        If JAHR = 2002 Or JAHR = 2003 Then
            ' Adding 18 moves the 2002/2003 value to the middle of its 36-wide band: 24984 goes to
            ' the tariff as 25002, and Amount is set back to 24984 after the call.
            Amount = Amount + 18
            WageTaxCalculator2002.UPTAB02()
        End If
        If JAHR = 2004 Then
            WageTaxCalculator2004.UPTAB04()
        End If
        ' Several years share one routine: 2005 and 2006 use UPTAB05, 2007 and 2008 use UPTAB07,
        ' and 2010 to 2012 use UPTAB10. The 2015 routine comes from cl2015Dezember, and years
        ' before 2002 call no routine.
        If JAHR = 2005 Then
            WageTaxCalculator2005.UPTAB05()
        End If
        If JAHR = 2006 Then
            WageTaxCalculator2005.UPTAB05()
        End If
        If JAHR = 2007 Then
            WageTax2007.UPTAB07()
        End If
        If JAHR = 2008 Then
            WageTax2007.UPTAB07()
        End If
        If JAHR = 2009 Then
            WageTaxCalculator2009.UPTAB09()
        End If
        If JAHR = 2010 Then
            WageTaxCalculator2010.UPTAB10()
        End If
        If JAHR = 2011 Then
            WageTaxCalculator2010.UPTAB10()
        End If
        If JAHR = 2012 Then
            WageTaxCalculator2010.UPTAB10()
        End If
        If JAHR = 2013 Then
            WageTaxCalculator2013.UPTAB13()
        End If
        If JAHR = 2014 Then
            WageTaxCalculator2014.UPTAB14()
        End If
        If JAHR = 2015 Then
            cl2015Dezember.UPTAB15()
        End If
        If JAHR = MaxJahr Then
            WageTaxCalculator2016.UPTAB16()
        End If

        ' The year's routine leaves its result in Tax. For a year without a branch, Tax still
        ' holds whatever the last calculation left there.
        IncomeTax = Tax
        If JAHR = 2002 Or JAHR = 2003 Then
            Amount = Amount - 18
        End If

        ' Example with Splitting 2 and an income of 50000 in 2003: the share 25000 becomes 24984,
        ' so TaxableIncomeSplit ends as 49968.
        TaxableIncomeSplit = Amount * TariffCode
    End Sub

    ''' <summary>
    ''' Fills the contribution rates from 1999, the assessment ceilings in columns 0 and 1, and the
    ''' total rate from 2003. Main calls it before upLesenXmlSV, so the MaxJahr row written here is
    ''' only a default that EinstellungenSV.xml can replace. As in Parameter, the final row uses
    ''' MaxJahr as its index.
    ''' </summary>
    Public Shared Sub ParameterSV()
        'Beitragssaetze und BBGrenzen seit 1.1.1999
        'Jahr, BeitragssatzRV, BeitragssatzAV, BeitragssatzKV, BeitragssatzPV
        BeitragssatzRV(1999) = 19.5
        BeitragssatzAV(1999) = 6.5
        BeitragssatzKV(1999) = 13.6
        BeitragssatzPV(1999) = 1.7
        BeitragssatzRV(2000) = 19.3
        BeitragssatzAV(2000) = 6.5
        BeitragssatzKV(2000) = 13.5
        BeitragssatzPV(2000) = 1.7
        BeitragssatzRV(2001) = 19.1
        BeitragssatzAV(2001) = 6.5
        BeitragssatzKV(2001) = 13.5
        BeitragssatzPV(2001) = 1.7
        BeitragssatzRV(2002) = 19.1
        BeitragssatzAV(2002) = 6.5
        BeitragssatzKV(2002) = 13.8
        BeitragssatzPV(2002) = 1.7
        BeitragssatzRV(2003) = 19.5
        BeitragssatzAV(2003) = 6.5
        BeitragssatzKV(2003) = 14
        BeitragssatzPV(2003) = 1.7
        BeitragssatzRV(2004) = 19.5
        BeitragssatzAV(2004) = 6.5
        BeitragssatzKV(2004) = 14.3
        BeitragssatzPV(2004) = 1.7
        ' From 2005 on, each year is a single line that also sets BeitragssatzPV2 and
        ' KVSonderbeitragSatz; Faktor is added from 2010. For earlier years these three Object
        ' arrays stay Nothing.
        BeitragssatzRV(2005) = 19.5 : BeitragssatzAV(2005) = 6.5 : BeitragssatzKV(2005) = 14.3 : BeitragssatzPV(2005) = 1.7 : BeitragssatzPV2(2005) = 1.95 : KVSonderbeitragSatz(2005) = 0.9
        BeitragssatzRV(2006) = 19.5 : BeitragssatzAV(2006) = 6.5 : BeitragssatzKV(2006) = 14.3 : BeitragssatzPV(2006) = 1.7 : BeitragssatzPV2(2006) = 1.95 : KVSonderbeitragSatz(2006) = 0.9
        BeitragssatzRV(2007) = 19.9 : BeitragssatzAV(2007) = 4.2 : BeitragssatzKV(2007) = 14.9 : BeitragssatzPV(2007) = 1.7 : BeitragssatzPV2(2007) = 1.95 : KVSonderbeitragSatz(2007) = 0.9
        BeitragssatzRV(2008) = 19.9 : BeitragssatzAV(2008) = 3.3 : BeitragssatzKV(2008) = 13.9 : BeitragssatzPV(2008) = 1.7 : BeitragssatzPV2(2008) = 1.95 : KVSonderbeitragSatz(2008) = 0.9
        BeitragssatzRV(2009) = 19.9 : BeitragssatzAV(2009) = 2.8 : BeitragssatzKV(2009) = 14.6 : BeitragssatzPV(2009) = 1.95 : BeitragssatzPV2(2009) = 2.2 : KVSonderbeitragSatz(2009) = 0.9
        BeitragssatzRV(2010) = 19.9 : BeitragssatzAV(2010) = 2.8 : BeitragssatzKV(2010) = 14.0 : BeitragssatzPV(2010) = 1.95 : BeitragssatzPV2(2010) = 2.2 : KVSonderbeitragSatz(2010) = 0.9 : Faktor(2010) = 0.7585
        BeitragssatzRV(2011) = 19.9 : BeitragssatzAV(2011) = 3.0 : BeitragssatzKV(2011) = 14.6 : BeitragssatzPV(2011) = 1.95 : BeitragssatzPV2(2011) = 2.2 : KVSonderbeitragSatz(2011) = 0.9 : Faktor(2011) = 0.7435
        BeitragssatzRV(2012) = 19.6 : BeitragssatzAV(2012) = 3.0 : BeitragssatzKV(2012) = 14.6 : BeitragssatzPV(2012) = 1.95 : BeitragssatzPV2(2012) = 2.2 : KVSonderbeitragSatz(2012) = 0.9 : Faktor(2012) = 0.7491
        BeitragssatzRV(2013) = 18.9 : BeitragssatzAV(2013) = 3.0 : BeitragssatzKV(2013) = 14.6 : BeitragssatzPV(2013) = 2.05 : BeitragssatzPV2(2013) = 2.3 : KVSonderbeitragSatz(2013) = 0.9 : Faktor(2013) = 0.7605
        BeitragssatzRV(2014) = 18.9 : BeitragssatzAV(2014) = 3.0 : BeitragssatzKV(2014) = 14.6 : BeitragssatzPV(2014) = 2.05 : BeitragssatzPV2(2014) = 2.3 : KVSonderbeitragSatz(2014) = 0.9 : Faktor(2014) = 0.7605
        BeitragssatzRV(2015) = 18.7 : BeitragssatzAV(2015) = 3.0 : BeitragssatzKV(2015) = 14.6 : BeitragssatzPV(2015) = 2.35 : BeitragssatzPV2(2015) = 2.6 : KVSonderbeitragSatz(2015) = 0 : Faktor(2015) = 0.7585
        BeitragssatzRV(MaxJahr) = 18.7 : BeitragssatzAV(MaxJahr) = 3.0 : BeitragssatzKV(MaxJahr) = 14.6 : BeitragssatzPV(MaxJahr) = 2.35 : BeitragssatzPV2(MaxJahr) = 2.6 : KVSonderbeitragSatz(MaxJahr) = 0 : Faktor(MaxJahr) = 0.7547
        'Jahr, BBGRV alt,BBGRV neu, BBGAV alt, BBGAV neu, BBGKV alt, BBGKV neu, BBGPV alt, BBGPV neu
        PensionAssessmentCeiling(1999, 0) = 102000 : UnemploymentAssessmentCeiling(1999, 0) = 102000 : HealthAssessmentCeiling(1999, 0) = 76500 : CareAssessmentCeiling(1999, 0) = 76500
        ' Each year uses two lines: column 0 on the line above and column 1 here. In every row the
        ' pension and unemployment ceilings are equal, and so are the health and care ceilings.
        PensionAssessmentCeiling(1999, 1) = 86400 : UnemploymentAssessmentCeiling(1999, 1) = 86400 : HealthAssessmentCeiling(1999, 1) = 64800 : CareAssessmentCeiling(1999, 1) = 64800
        PensionAssessmentCeiling(2000, 0) = 103200 : UnemploymentAssessmentCeiling(2000, 0) = 103200 : HealthAssessmentCeiling(2000, 0) = 77400 : CareAssessmentCeiling(2000, 0) = 77400
        PensionAssessmentCeiling(2000, 1) = 85200 : UnemploymentAssessmentCeiling(2000, 1) = 85200 : HealthAssessmentCeiling(2000, 1) = 63900 : CareAssessmentCeiling(2000, 1) = 63900
        PensionAssessmentCeiling(2001, 0) = 104400 : UnemploymentAssessmentCeiling(2001, 0) = 104400 : HealthAssessmentCeiling(2001, 0) = 78300 : CareAssessmentCeiling(2001, 0) = 78300
        PensionAssessmentCeiling(2001, 1) = 87600 : UnemploymentAssessmentCeiling(2001, 1) = 87600 : HealthAssessmentCeiling(2001, 1) = 78300 : CareAssessmentCeiling(2001, 1) = 78300
        PensionAssessmentCeiling(2002, 0) = 54000 : UnemploymentAssessmentCeiling(2002, 0) = 54000 : HealthAssessmentCeiling(2002, 0) = 40500 : CareAssessmentCeiling(2002, 0) = 40500
        PensionAssessmentCeiling(2002, 1) = 45000 : UnemploymentAssessmentCeiling(2002, 1) = 45000 : HealthAssessmentCeiling(2002, 1) = 40500 : CareAssessmentCeiling(2002, 1) = 40500
        PensionAssessmentCeiling(2003, 0) = 61200 : UnemploymentAssessmentCeiling(2003, 0) = 61200 : HealthAssessmentCeiling(2003, 0) = 41400 : CareAssessmentCeiling(2003, 0) = 41400
        PensionAssessmentCeiling(2003, 1) = 51000 : UnemploymentAssessmentCeiling(2003, 1) = 51000 : HealthAssessmentCeiling(2003, 1) = 41400 : CareAssessmentCeiling(2003, 1) = 41400
        PensionAssessmentCeiling(2004, 0) = 61800 : UnemploymentAssessmentCeiling(2004, 0) = 61800 : HealthAssessmentCeiling(2004, 0) = 41850 : CareAssessmentCeiling(2004, 0) = 41850
        PensionAssessmentCeiling(2004, 1) = 52200 : UnemploymentAssessmentCeiling(2004, 1) = 52200 : HealthAssessmentCeiling(2004, 1) = 41850 : CareAssessmentCeiling(2004, 1) = 41850
        PensionAssessmentCeiling(2005, 0) = 62400 : UnemploymentAssessmentCeiling(2005, 0) = 62400 : HealthAssessmentCeiling(2005, 0) = 42300 : CareAssessmentCeiling(2005, 0) = 42300
        PensionAssessmentCeiling(2005, 1) = 52800 : UnemploymentAssessmentCeiling(2005, 1) = 52800 : HealthAssessmentCeiling(2005, 1) = 42300 : CareAssessmentCeiling(2005, 1) = 42300
        PensionAssessmentCeiling(2006, 0) = 63000 : UnemploymentAssessmentCeiling(2006, 0) = 63000 : HealthAssessmentCeiling(2006, 0) = 42750 : CareAssessmentCeiling(2006, 0) = 42750
        PensionAssessmentCeiling(2006, 1) = 52800 : UnemploymentAssessmentCeiling(2006, 1) = 52800 : HealthAssessmentCeiling(2006, 1) = 42750 : CareAssessmentCeiling(2006, 1) = 42750
        PensionAssessmentCeiling(2007, 0) = 63000 : UnemploymentAssessmentCeiling(2007, 0) = 63000 : HealthAssessmentCeiling(2007, 0) = 42750 : CareAssessmentCeiling(2007, 0) = 42750
        PensionAssessmentCeiling(2007, 1) = 54600 : UnemploymentAssessmentCeiling(2007, 1) = 54600 : HealthAssessmentCeiling(2007, 1) = 42750 : CareAssessmentCeiling(2007, 1) = 42750
        PensionAssessmentCeiling(2008, 0) = 63600 : UnemploymentAssessmentCeiling(2008, 0) = 63600 : HealthAssessmentCeiling(2008, 0) = 43200 : CareAssessmentCeiling(2008, 0) = 43200
        PensionAssessmentCeiling(2008, 1) = 54000 : UnemploymentAssessmentCeiling(2008, 1) = 54000 : HealthAssessmentCeiling(2008, 1) = 43200 : CareAssessmentCeiling(2008, 1) = 43200
        PensionAssessmentCeiling(2009, 0) = 64800 : UnemploymentAssessmentCeiling(2009, 0) = 64800 : HealthAssessmentCeiling(2009, 0) = 44100 : CareAssessmentCeiling(2009, 0) = 44100
        PensionAssessmentCeiling(2009, 1) = 54600 : UnemploymentAssessmentCeiling(2009, 1) = 54600 : HealthAssessmentCeiling(2009, 1) = 44100 : CareAssessmentCeiling(2009, 1) = 44100
        PensionAssessmentCeiling(2010, 0) = 66000 : UnemploymentAssessmentCeiling(2010, 0) = 66000 : HealthAssessmentCeiling(2010, 0) = 45000 : CareAssessmentCeiling(2010, 0) = 45000
        PensionAssessmentCeiling(2010, 1) = 55800 : UnemploymentAssessmentCeiling(2010, 1) = 55800 : HealthAssessmentCeiling(2010, 1) = 45000 : CareAssessmentCeiling(2010, 1) = 45000
        PensionAssessmentCeiling(2011, 0) = 66000 : UnemploymentAssessmentCeiling(2011, 0) = 66000 : HealthAssessmentCeiling(2011, 0) = 44550 : CareAssessmentCeiling(2011, 0) = 44550
        PensionAssessmentCeiling(2011, 1) = 57600 : UnemploymentAssessmentCeiling(2011, 1) = 57600 : HealthAssessmentCeiling(2011, 1) = 44550 : CareAssessmentCeiling(2011, 1) = 44550
        PensionAssessmentCeiling(2012, 0) = 67200 : UnemploymentAssessmentCeiling(2012, 0) = 67200 : HealthAssessmentCeiling(2012, 0) = 45900 : CareAssessmentCeiling(2012, 0) = 45900
        PensionAssessmentCeiling(2012, 1) = 57600 : UnemploymentAssessmentCeiling(2012, 1) = 57600 : HealthAssessmentCeiling(2012, 1) = 45900 : CareAssessmentCeiling(2012, 1) = 45900
        PensionAssessmentCeiling(2013, 0) = 69600 : UnemploymentAssessmentCeiling(2013, 0) = 69600 : HealthAssessmentCeiling(2013, 0) = 47250 : CareAssessmentCeiling(2013, 0) = 47250
        PensionAssessmentCeiling(2013, 1) = 58800 : UnemploymentAssessmentCeiling(2013, 1) = 58800 : HealthAssessmentCeiling(2013, 1) = 47250 : CareAssessmentCeiling(2013, 1) = 47250
        PensionAssessmentCeiling(2014, 0) = 71400 : UnemploymentAssessmentCeiling(2014, 0) = 71400 : HealthAssessmentCeiling(2014, 0) = 48600 : CareAssessmentCeiling(2014, 0) = 48600
        PensionAssessmentCeiling(2014, 1) = 60000 : UnemploymentAssessmentCeiling(2014, 1) = 60000 : HealthAssessmentCeiling(2014, 1) = 48600 : CareAssessmentCeiling(2014, 1) = 48600
        PensionAssessmentCeiling(2015, 0) = 72600 : UnemploymentAssessmentCeiling(2015, 0) = 72600 : HealthAssessmentCeiling(2015, 0) = 49500 : CareAssessmentCeiling(2015, 0) = 49500
        PensionAssessmentCeiling(2015, 1) = 62400 : UnemploymentAssessmentCeiling(2015, 1) = 62400 : HealthAssessmentCeiling(2015, 1) = 49500 : CareAssessmentCeiling(2015, 1) = 49500
        PensionAssessmentCeiling(MaxJahr, 0) = 74400 : UnemploymentAssessmentCeiling(MaxJahr, 0) = 74400 : HealthAssessmentCeiling(MaxJahr, 0) = 50850 : CareAssessmentCeiling(MaxJahr, 0) = 50850
        PensionAssessmentCeiling(MaxJahr, 1) = 64800 : UnemploymentAssessmentCeiling(MaxJahr, 1) = 64800 : HealthAssessmentCeiling(MaxJahr, 1) = 50850 : CareAssessmentCeiling(MaxJahr, 1) = 50850

        '
        'GesamtSVBeitragssatz für die Daten ab 2003.
        'Jahr,GesamtSVBeitragssatz
        GesamtSVBeitrSatz(2003) = 41.7
        GesamtSVBeitrSatz(2004) = 42
        GesamtSVBeitrSatz(2005) = 42
        GesamtSVBeitrSatz(2006) = 41.9
        GesamtSVBeitrSatz(2007) = 39.1
        GesamtSVBeitrSatz(2008) = 38.8
        GesamtSVBeitrSatz(2009) = 40.15
        GesamtSVBeitrSatz(2010) = 40.15
        GesamtSVBeitrSatz(2011) = 40.15
        GesamtSVBeitrSatz(2012) = 39.85
        GesamtSVBeitrSatz(2013) = 39.45
        ' Holds 0 for every year from 2014 through MaxJahr.
        GesamtSVBeitrSatz(2014) = 0
        GesamtSVBeitrSatz(2015) = 0
        GesamtSVBeitrSatz(MaxJahr) = 0

    End Sub

    ''' <summary>
    ''' Clears the intermediate fields and then runs the wage-tax routine for JAHR; the inputs and
    ''' JAHR must be set before the call. The branches are separate If statements but test different
    ''' years, so at most one routine runs. A JAHR outside 1996 to MaxJahr runs nothing and leaves
    ''' the intermediate fields at zero.
    ''' </summary>
    Public Shared Sub LStWeiche()
        InternClear()
        If JAHR = 1996 Then
            WageTaxCalculator1996.CalculateWageTax()
        End If
        If JAHR = 1997 Then
            WageTaxCalculator1997.CalculateWageTax()
        End If
        If JAHR = 1998 Then
            WageTaxCalculator1998.CalculateWageTax1998()
        End If
        If JAHR = 1999 Then
            WageTaxCalculator1999.ComputeWageTax()
        End If
        If JAHR = 2000 Then
            WageTax2000.CalculateWageTax2000()
        End If
        If JAHR = 2001 Then
            WageTax2001.CalculateWageTax2001()
        End If
        If JAHR = 2002 Then
            WageTaxCalculator2002.CalculateWageTax()
        End If
        If JAHR = 2003 Then
            ' 2002 and 2003 share one routine.
            WageTaxCalculator2002.CalculateWageTax()
        End If
        If JAHR = 2004 Then
            WageTaxCalculator2004.CalculateAnnualWageTax()
        End If
        If JAHR = 2005 Then
            WageTaxCalculator2005.ComputeWageTax2005()
        End If
        If JAHR = 2006 Then
            WageTax2006Calculator.CalculateWageTax2006()
        End If
        If JAHR = 2007 Then
            WageTax2007.CalculateWageTax2007()
        End If
        If JAHR = 2008 Then
            WageTaxCalculator2008.CalculateWageTax()
        End If
        If JAHR = 2009 Then
            WageTaxCalculator2009.CalculateAnnualWageTax()
        End If
        If JAHR = 2010 Then
            WageTaxCalculator2010.ComputeWageTax()
        End If
        If JAHR = 2011 Then
            ' For 2011 the December switch selects cl2011Dezember. The switch keeps its value
            ' between calls, because InternClear does not reset it.
            If ZuflussImDezember2011 = True Then
                cl2011Dezember.CalculateMonthlyWageTax()
            Else
                WageTaxCalculator2011.CalculateWageTax()
            End If
        End If
        If JAHR = 2012 Then
            WageTaxCalculator2012.CalculateWageTax()
        End If
        If JAHR = 2013 Then
            WageTaxCalculator2013.CalcWageTax2013()
        End If
        If JAHR = 2014 Then
            WageTaxCalculator2014.CalculateWageTax2014()
        End If
        If JAHR = 2015 Then
            ' In 2015 a PayPeriod of 1 always goes to cl2015Dezember. Any other PayPeriod goes
            ' there only when Dezember2015 is True; otherwise WageTaxCalculator2015 runs.
            If PayPeriod = 1 Then
                cl2015Dezember.CalculateWithholdingTax()
            Else
                If Dezember2015 Then
                    cl2015Dezember.CalculateWithholdingTax()
                Else
                    WageTaxCalculator2015.CalculateWageTax()
                End If
            End If
        End If
        ' Tied to MaxJahr, so raising the constant gives this routine the new year and leaves 2016
        ' without a branch unless one is added.
        If JAHR = MaxJahr Then
            WageTaxCalculator2016.CalculateWageTax2016()
        End If
    End Sub

    ''' <summary>
    ''' Picks the solidarity routine by JAHR and clears no fields itself. 1999 to 2001 share the
    ''' 1999 routine, and every year from 2002 on, including any year above MaxJahr, uses the 2002
    ''' routine; before 1996 nothing runs.
    ''' </summary>
    Public Shared Sub SolZWeiche()
        If JAHR = 1996 Then
            WageTaxCalculator1996.CalculateSolidaritySurcharge1996()
        End If
        If JAHR = 1997 Then
            WageTaxCalculator1997.CalculateSolidarity1997()
        End If
        If JAHR = 1998 Then
            WageTaxCalculator1998.ComputeSolidarityTax1998()
        End If
        If JAHR = 1999 Then
            WageTaxCalculator1999.ComputeSolidarityTax()
        End If
        If JAHR = 2000 Then
            WageTaxCalculator1999.ComputeSolidarityTax()
        End If
        If JAHR = 2001 Then
            WageTaxCalculator1999.ComputeSolidarityTax()
        End If
        If JAHR >= 2002 Then
            WageTaxCalculator2002.CalculateSolidaritySurcharge()
        End If
    End Sub

    ''' <summary>
    ''' Takes 8 and 9 percent of ChurchTaxBase, divides by a further 100 and cuts the result to two
    ''' decimals. Example: a base of 123456 gives 987648 / 100 = 9876.48, truncated to 9876, result
    ''' 98.76; at 9 percent the result is 111.11. Int rounds toward minus infinity, so a negative
    ''' base is rounded away from zero.
    ''' </summary>
    Public Shared Sub LStKirchensteuer()
        '8-prozentiger Kirchensteuersatz
        ChurchTax8 = Int((ChurchTaxBase * 8) / 100) / 100
        '9-prozentiger Kirchensteuersatz
        ChurchTax9 = Int((ChurchTaxBase * 9) / 100) / 100
    End Sub

    ''' <summary>
    ''' Applies the same two rates to EStMaßstab, but without the extra division by 100: 1234.56 × 8
    ''' = 9876.48, truncated to 9876, result 98.76; at 9 percent, 11111.04 gives 111.11.
    ''' </summary>
    Public Shared Sub EStKirchensteuer()

        '8-prozentiger Kirchensteuersatz
        ChurchTax8 = Int(EStMaßstab * 8) / 100
        '9-prozentiger Kirchensteuersatz
        ChurchTax9 = Int(EStMaßstab * 9) / 100

    End Sub

    ''' <summary>
    ''' Sets KiStSatz, Kappung, CareInsuranceState and Bundesland from a state's display name.
    ''' KiStSatz is 8 only for Baden-Württemberg and Bayern and 9 for the rest; CareInsuranceState
    ''' is 1 only for "Sachsen". A name that matches no Case leaves all four fields at their earlier
    ''' values.
    ''' </summary>
    Public Shared Sub ParameterBundesland(ByVal bundesland2 As String)
        '
        'In Abhängigkeit vom Bundesland werden Kirchensteuersatz, Kappung und Pflegeversicherungskennzeichen gesetzt.
        '
        Select Case bundesland2

            Case "Baden-Württemberg"
                KiStSatz = 8 : Kappung = 3.5 : CareInsuranceState = 0 : Bundesland = 0
            Case "Bayern"
                KiStSatz = 8 : Kappung = 0 : CareInsuranceState = 0 : Bundesland = 0
            Case "Berlin Ost"
                KiStSatz = 9 : Kappung = 3 : CareInsuranceState = 0 : Bundesland = 1
            Case "Berlin West"
                KiStSatz = 9 : Kappung = 3 : CareInsuranceState = 0 : Bundesland = 0
            Case "Brandenburg"
                KiStSatz = 9 : Kappung = 3 : CareInsuranceState = 0 : Bundesland = 1
            Case "Bremen"
                KiStSatz = 9 : Kappung = 3 : CareInsuranceState = 0 : Bundesland = 0
            Case "Hamburg"
                KiStSatz = 9 : Kappung = 3 : CareInsuranceState = 0 : Bundesland = 0
            Case "Hessen"
                KiStSatz = 9 : Kappung = 4 : CareInsuranceState = 0 : Bundesland = 0
            Case "Mecklenburg-Vorpommern"
                KiStSatz = 9 : Kappung = 0 : CareInsuranceState = 0 : Bundesland = 1
            Case "Niedersachsen"
                KiStSatz = 9 : Kappung = 3.5 : CareInsuranceState = 0 : Bundesland = 0
            Case "Nordrhein-Westfalen"
                KiStSatz = 9 : Kappung = 4 : CareInsuranceState = 0 : Bundesland = 0
            Case "Rheinland-Pfalz"
                KiStSatz = 9 : Kappung = 4 : CareInsuranceState = 0 : Bundesland = 0
            Case "Saarland"
                KiStSatz = 9 : Kappung = 4 : CareInsuranceState = 0 : Bundesland = 0
            Case "Sachsen"
                KiStSatz = 9 : Kappung = 3.5 : CareInsuranceState = 1 : Bundesland = 1
            Case "Sachsen-Anhalt"
                KiStSatz = 9 : Kappung = 3.5 : CareInsuranceState = 0 : Bundesland = 1
            Case "Schleswig-Holstein"
                KiStSatz = 9 : Kappung = 3.5 : CareInsuranceState = 0 : Bundesland = 0
            Case "Thüringen"
                KiStSatz = 9 : Kappung = 3.5 : CareInsuranceState = 0 : Bundesland = 1

        End Select
    End Sub

    ''' <summary>
    ''' Fills five 36-entry tables from fixed start values at index 1 by stepping down. It runs once
    ''' from Main after the other parameter routines and before any calculation.
    ''' </summary>
    Public Shared Sub upPAP2006_TABBelegungen()
        TAB1(1) = 0.4
        TAB2(1) = 3000
        TAB3(1) = 900
        TAB4(1) = 0.4
        TAB5(1) = 1900

        ' Entries 2 to 16 step down by the larger decrements and entries 17 to 36 by half of them,
        ' so every column ends at 0. For example, TAB2 goes 3000 − 15 × 120 = 1200 at 16, then
        ' 1200 − 20 × 60 = 0; TAB3 goes 900 → 360 → 0, TAB5 1900 → 760 → 0, and TAB1 0.4 → 0.16 →
        ' 0.
        For I As Single = 2 To 36
            If I <= 16 Then
                TAB1(I) = TAB1(I - 1) - 0.016
                TAB2(I) = TAB2(I - 1) - 120
                TAB3(I) = TAB3(I - 1) - 36
                TAB4(I) = TAB4(I - 1) - 0.016
                TAB5(I) = TAB5(I - 1) - 76
            Else
                TAB1(I) = TAB1(I - 1) - 0.008
                TAB2(I) = TAB2(I - 1) - 60
                TAB3(I) = TAB3(I - 1) - 18
                TAB4(I) = TAB4(I - 1) - 0.008
                TAB5(I) = TAB5(I - 1) - 38
                ' This line runs on every pass from 17 on, but only the pass for index 24 matters.
                ' There it replaces the value just computed (0.104 − 0.008) with exactly 0.096,
                ' and earlier writes to index 24 are overwritten in that same pass. Entries 25 to
                ' 36 then count down from the fixed 0.096.
                TAB1(24) = 0.096 : TAB4(24) = 0.096
            End If
        Next I
    End Sub



    ''' <summary>
    ''' Reads all of Range.dat from the program folder and sets one flag for each fixed code found
    ''' in the text. If neither the all-features code nor any other code is found, or the file is
    ''' missing, it shows a message and calls Application.Exit. Only FileNotFoundException is
    ''' handled here; other read errors go on to Main.
    ''' </summary>
    Private Shared Sub upBerechtigungen()
        Dim server As String
        Dim reader As System.IO.StreamReader
        Try
            server = root2 + "/Range.dat"
            reader = New System.IO.StreamReader(server)
            Dim text As String
            ' The codes are searched in the whole text, so their order and line layout in the file
            ' do not matter.
            text = reader.ReadToEnd()
            Dim index As Object = "ALLE070458Iu110857H"
            If text.IndexOf(index) > 0 Then
                CODEforALL = True
            End If

            index = "EST250388A"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforEST = True
            End If

            index = "TAR301089M"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforTAR = True
            End If

            index = "FAM160892C"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforFAM = True
            End If

            index = "LST050534A"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforLST = True
            End If

            index = "LKW170625B"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforLKW = True
            End If

            index = "NET070458I"
            If text.IndexOf(index) > 0 Then
                ' The NET code adds 2 to codecounter and every other feature code adds 1. Only the
                ' zero test below and Menü's at-least-one test read the count.
                codecounter = codecounter + 2
                CODEforNET = True
            End If

            index = "GRA301088M"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforGRA = True
            End If

            index = "LPF021087K"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforLPF = True
            End If

            index = "MUF241288W"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforMUF = True
            End If

            index = "MUG010411L"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforMUG = True
            End If

            index = "MUL160688A"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforMUL = True
            End If

            index = "VFB250990J"
            If text.IndexOf(index) > 0 Then
                codecounter = codecounter + 1
                CODEforVFB = True
            End If

            reader.Close()
            ' Reached only when no flag at all was set by the checks above.
            If CODEforALL = False And codecounter = 0 Then
                Dim links As String() = New String() {"Die Datei ""Range.dat"" ist fehlerhaft. Bitte installieren Sie ", Programmname, " ", MaxJahr, " erneut um das Problem zu beheben."}
                MsgBox(String.Concat(links), MsgBoxStyle.Critical, Programmname & " " & MaxJahr)
                Application.Exit()
            End If

        Catch e As FileNotFoundException
            Dim links As String() = New String() {"Die Datei ""Range.dat"" konnte nicht gefunden werden. Bitte installieren Sie ", Programmname, " ", MaxJahr, " erneut um das Problem zu beheben."}
            MsgBox(String.Concat(links), MsgBoxStyle.Critical, Programmname & " " & MaxJahr)
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' X is a form passed late-bound, so each menu name is resolved at run time; a form without one
    ''' of the members reached here throws MissingMemberException at that line. With CODEforALL the
    ''' menus stay unchanged. Otherwise the main-menu entry is always hidden, and when codecounter
    ''' is at least 1 each feature entry whose flag is False is hidden as well.
    ''' </summary>
    Public Shared Sub Menü(ByVal X As Object)
        If CODEforALL = False Then
            X.mnuHauptmenü.Visible = False
            If (codecounter >= 1) Then
                If (CODEforEST = False) Then
                    X.mnuEinkommensteuer.Visible = False
                End If
                If (CODEforTAR = False) Then
                    X.mnuEStvor96.Visible = False
                End If
                If (CODEforLST = False) Then
                    X.mnuLohnsteuer.Visible = False
                End If
                If (CODEforFAM = False) Then
                    X.mnuFamilienleistungsausgleich.Visible = False
                End If
                If (CODEforLPF = False) Then
                    X.mnuPfändung.Visible = False
                End If
                If (CODEforGRA = False) Then
                    X.mnuGratifikation.Visible = False
                End If
                If (CODEforNET = False) Then
                    X.mnuNettolohn.Visible = False
                    ' On the form named frmErläuterungen, mnuNettolohnab2010 is left unchanged; on
                    ' every other form it is hidden together with mnuNettolohn.
                    If (X.Name <> "frmErläuterungen") Then
                        X.mnuNettolohnab2010.Visible = False
                    End If
                End If
                If (CODEforLKW = False) Then
                    X.mnuLStKlassenwahl.Visible = False
                End If
                If (CODEforVFB = False) Then
                    X.mnuVFB.Visible = False
                End If
                If (CODEforMUF = False) Then
                    X.mnuFristen.Visible = False
                End If
                If (CODEforMUG = False) Then
                    X.mnuGeld.Visible = False
                End If
                If (CODEforMUL = False) Then
                    X.mnuLohn.Visible = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads EinstellungenAllgemein.xml from root and reads Startfenster and Titelbild from the
    ''' first elements with those names anywhere in the document. Titelbild is True only for the
    ''' exact text "Ja". On any failure, including a missing element (SelectSingleNode returns
    ''' Nothing, so InnerText throws), it falls back to the main menu with the title image.
    ''' </summary>
    Private Shared Sub upLesenXml()
        Dim xmlPfad As String = root & "\" & "EinstellungenAllgemein.xml"
        Dim xmlDoc As XmlDocument = New XmlDocument()
        ' With the resolver set to Nothing, Load does not fetch external DTDs or entities that the
        ' file refers to.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(xmlPfad)
            Startfenster = xmlDoc.SelectSingleNode("//Startfenster").InnerText
            If xmlDoc.SelectSingleNode("//Titelbild").InnerText = "Ja" Then
                Titelbild = True
            Else
                Titelbild = False
            End If
        Catch e As DirectoryNotFoundException
            ' CreateDirectory comes from the imported System.IO.Directory module; the file is
            ' still absent afterwards, so the defaults below apply.
            CreateDirectory(root)
            Startfenster = "Hauptmenü"
            Titelbild = True
        Catch e As FileNotFoundException
            Startfenster = "Hauptmenü"
            Titelbild = True
        Catch e As Exception
            Startfenster = "Hauptmenü"
            Titelbild = True
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the MaxJahr row of the social-insurance tables from EinstellungenSV.xml and must
    ''' run after ParameterSV. The assignments run in order, so if an element is missing partway
    ''' through, the earlier fields keep the file's values and the later ones keep ParameterSV's
    ''' values.
    ''' </summary>
    Private Shared Sub upLesenXmlSV()
        Dim xmlPfad As String = root & "\" & "EinstellungenSV.xml"
        Dim xmlDoc As XmlDocument = New XmlDocument()
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(xmlPfad)
            Anmerkung = xmlDoc.SelectSingleNode("//Anmerkung").InnerText
            ' CDbl parses InnerText with the current culture, so the decimal separator in the file
            ' must match the machine's regional settings. Text it cannot parse ends up in the
            ' general catch.
            PensionAssessmentCeiling(MaxJahr, 0) = CDbl(xmlDoc.SelectSingleNode("//BBGRValt").InnerText)
            PensionAssessmentCeiling(MaxJahr, 1) = CDbl(xmlDoc.SelectSingleNode("//BBGRVneu").InnerText)
            BeitragssatzRV(MaxJahr) = CDbl(xmlDoc.SelectSingleNode("//RVSatz").InnerText)
            UnemploymentAssessmentCeiling(MaxJahr, 0) = CDbl(xmlDoc.SelectSingleNode("//BBGAValt").InnerText)
            UnemploymentAssessmentCeiling(MaxJahr, 1) = CDbl(xmlDoc.SelectSingleNode("//BBGAVneu").InnerText)
            BeitragssatzAV(MaxJahr) = CDbl(xmlDoc.SelectSingleNode("//AVSatz").InnerText)
            HealthAssessmentCeiling(MaxJahr, 0) = CDbl(xmlDoc.SelectSingleNode("//BBGKValt").InnerText)
            HealthAssessmentCeiling(MaxJahr, 1) = CDbl(xmlDoc.SelectSingleNode("//BBGKVneu").InnerText)
            BeitragssatzKV(MaxJahr) = CDbl(xmlDoc.SelectSingleNode("//KVSatz").InnerText)
            KVSonderbeitragSatz(MaxJahr) = CDbl(xmlDoc.SelectSingleNode("//KVSonderbeitrag").InnerText)
            CareAssessmentCeiling(MaxJahr, 0) = CDbl(xmlDoc.SelectSingleNode("//BBGPValt").InnerText)
            CareAssessmentCeiling(MaxJahr, 1) = CDbl(xmlDoc.SelectSingleNode("//BBGPVneu").InnerText)
            BeitragssatzPV(MaxJahr) = CDbl(xmlDoc.SelectSingleNode("//PVSatz1").InnerText)
            BeitragssatzPV2(MaxJahr) = CDbl(xmlDoc.SelectSingleNode("//PVSatz2").InnerText)
            Faktor(MaxJahr) = CDbl(xmlDoc.SelectSingleNode("//Gleitzonenfaktor").InnerText)
        Catch e As DirectoryNotFoundException
            CreateDirectory(root)
            Reset = True
            ' Overwrites any Anmerkung read earlier in the Try, so a partly applied file still
            ' reports the default note.
            Anmerkung = "Die sozialversicherungsrechtlichen Kennzahlen wurden bislang nicht nachträglich geändert."
        Catch e As Exception
            Reset = True
            Anmerkung = "Die sozialversicherungsrechtlichen Kennzahlen wurden bislang nicht nachträglich geändert."
        End Try
    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread. Main runs the setup
    ''' routines in a fixed order and then opens exactly one start form, plus possibly the title
    ''' image.
    ''' </summary>
    <STAThread()>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        ' The feature flags are read first, because the start-form choice below and every Menü
        ' call depend on them.
        upBerechtigungen()
        upLesenXml()
        clPfändung.ParameterPfändung()
        Parameter()
        ParameterSV()
        upPAP2006_TABBelegungen()
        ' Runs last among the setup routines, so the file's values replace the MaxJahr row that
        ' ParameterSV has just written.
        upLesenXmlSV()

        If CODEforALL Then
            ' Command returns the whole argument text as one string, so only a single switch such
            ' as "/4" matches. Any other text, including two switches, falls through to the saved
            ' start window.
            Dim args As String = Command()
            If args <> "" Then
                Select Case args
                    Case "/0"
                        frmHauptmenü.Show()
                        ' Application.Run without a form keeps the message loop alive until
                        ' Application.Exit, for instance through ProgrammBeenden with 0. Return
                        ' prevents Main from also opening the saved start window afterwards.
                        Application.Run()
                        Return
                    Case "/1"
                        frmLohnsteuer.Show()
                        Application.Run()
                        Return
                    Case "/2"
                        frmGratifikation.Show()
                        Application.Run()
                        Return
                    Case "/3"
                        frmLStKlassenwahl.Show()
                        Application.Run()
                        Return
                    Case "/4"
                        frmEinkommensteuer.Show()
                        Application.Run()
                        Return
                    Case "/5"
                        frmFamilienleistungsausgleich.Show()
                        Application.Run()
                        Return
                    Case "/6"
                        frmNettolohnab2010.Show()
                        Application.Run()
                        Return
                    Case "/62"
                        frmNettolohn.Show()
                        Application.Run()
                        Return
                    Case "/8"
                        frmEinkommensteuervor96.Show()
                        Application.Run()
                        Return
                    Case "/9"
                        frmPfändung.Show()
                        Application.Run()
                        Return
                    Case "/10"
                        frmVersorgungsfreibetrag.Show()
                        Application.Run()
                        Return
                    Case "/11"
                        frmMutterschaftsfristen.Show()
                        Application.Run()
                        Return
                    Case "/12"
                        frmMutterschaftsgeld.Show()
                        Application.Run()
                        Return
                    Case "/13"
                        frmMutterschaftslohn.Show()
                        Application.Run()
                        Return
                    Case "/"
                        frmHauptmenü.Show()
                        ' ShowDialog blocks until the title image is closed, with the main menu
                        ' already visible behind it; the message loop starts after that.
                        frmTitelbild.ShowDialog()
                        Application.Run()
                        Return
                End Select
            End If

            ' Startfenster must equal one of these names exactly for a form to open; the default
            ' instances of the forms are shown.
            If Startfenster = "Lohnsteuer" Then frmLohnsteuer.Show()
            If Startfenster = "Gratifikation" Then frmGratifikation.Show()
            If Startfenster = "Einkommensteuer" Then frmEinkommensteuer.Show()
            If Startfenster = "ESt-Tarife" Then frmEinkommensteuervor96.Show()
            If Startfenster = "Familienleistungsausgleich" Then frmFamilienleistungsausgleich.Show()
            If Startfenster = "Versorgungsfreibetrag" Then frmVersorgungsfreibetrag.Show()
            If Startfenster = "Lohnpfändung" Then frmPfändung.Show()
            If Startfenster = "Nettolohnberechnung" Then frmNettolohn.Show()
            If Startfenster = "Nettolohnberechnungab2010" Then frmNettolohnab2010.Show()
            If Startfenster = "Lohnsteuerklassenwahl" Then frmLStKlassenwahl.Show()
            If Startfenster = "Hauptmenü" Then frmHauptmenü.Show()
            If Startfenster = "Mutterschaftsfristen" Then frmMutterschaftsfristen.Show()
            If Startfenster = "Mutterschaftsgeld" Then frmMutterschaftsgeld.Show()
            If Startfenster = "Mutterschaftslohn" Then frmMutterschaftslohn.Show()
            ' The title image is shown modally after the start form, as with the "/" switch.
            If Titelbild = True Then frmTitelbild.ShowDialog()
            Application.Run()
        ElseIf CODEforNET = True Then
            frmNettolohnab2010.Show()
            Application.Run()
        ElseIf CODEforEST = True Then
            frmEinkommensteuer.Show()
            Application.Run()
        ElseIf CODEforTAR = True Then
            frmEinkommensteuervor96.Show()
            Application.Run()
        ElseIf CODEforLST = True Then
            frmLohnsteuer.Show()
            Application.Run()
        ElseIf CODEforGRA = True Then
            frmGratifikation.Show()
            Application.Run()
        ElseIf CODEforLKW = True Then
            frmLStKlassenwahl.Show()
            Application.Run()
        ElseIf CODEforLPF = True Then
            frmPfändung.Show()
            Application.Run()
        ElseIf CODEforVFB = True Then
            frmVersorgungsfreibetrag.Show()
            Application.Run()
        ElseIf CODEforFAM = True Then
            frmFamilienleistungsausgleich.Show()
            Application.Run()
        ElseIf CODEforMUF = True Then
            frmMutterschaftsfristen.Show()
            Application.Run()
        ElseIf CODEforMUL = True Then
            frmMutterschaftslohn.Show()
            Application.Run()
        ElseIf CODEforMUG = True Then
            frmMutterschaftsgeld.Show()
            Application.Run()
        End If

    End Sub

End Class
