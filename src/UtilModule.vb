Imports System.IO
Imports System.Threading

''' <summary>
''' Keeps program-wide state and the helpers that read, write and use it. Fixed-length structures
''' map the records of random-access files, and loadone, saveone, loadNoPath and saveNoPath move one
''' record between file number 1 and the module variable chosen by a type code, retrying while the
''' file is locked. LOADHEAD fills HEAD0 from the per-computer letterhead file and places it on
''' Form1; PrintLetterhead reloads it and draws it through PrintImage and PrintText, which shift
''' positions by alinex and aliney. Diary alarms pass from alarm.fil through LOADDiaryFile and
''' alarmlist to alarmcall. PUP keeps a dated licence record in three files, and EmailCust joins it
''' with setup and letterhead data into an email.
''' </summary>
Module UtilModule

    ''' <summary>
    ''' Read from Form1's version label through the default form instance when this module's fields
    ''' are first initialised; EmailCust puts it after "V" in the unlock-code line it sends.
    ''' </summary>
    Public ver As String = Trim(Form1.verLabel.Text)
    ''' <summary>
    ''' Record of Util.fil, read and written as type 2 by loadNoPath and saveNoPath with record
    ''' length utln; its fields add up to 1274 characters, so they fit inside the 1275-character
    ''' record.
    ''' </summary>
    Public Structure Utilfil
        <VBFixedString(1)> Public EmgNum0 As String
        ''' <summary>
        ''' Read by position elsewhere in this module: the first three characters name the licence
        ''' files PUP uses, the third goes into the unlock code, and the fifth, sixth and seventh
        ''' select what PUP and EmailCust do.
        ''' </summary>
        <VBFixedString(15)> Public serialNum0 As String
        ''' <summary>
        ''' Written by savenewComputerNum as the number plus a space; its trimmed value becomes
        ''' computer, which names the per-computer setup and letterhead files.
        ''' </summary>
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public OLDCompanyNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String

        'backup up formats
        <VBFixedString(25)> Public Bname10 As String
        ''' <summary>
        ''' Each BnameN0/BpathN0 pair takes 125 characters, so the ten pairs use 1250 of the
        ''' record's characters.
        ''' </summary>
        <VBFixedString(100)> Public Bpath10 As String
        <VBFixedString(25)> Public Bname20 As String
        <VBFixedString(100)> Public Bpath20 As String
        <VBFixedString(25)> Public Bname30 As String
        <VBFixedString(100)> Public Bpath30 As String
        <VBFixedString(25)> Public Bname40 As String
        <VBFixedString(100)> Public Bpath40 As String
        <VBFixedString(25)> Public Bname50 As String
        <VBFixedString(100)> Public Bpath50 As String
        <VBFixedString(2)> Public memoCompanyNum0 As String
        <VBFixedString(2)> Public CompanyNum0 As String
        <VBFixedString(25)> Public Bname60 As String
        <VBFixedString(100)> Public Bpath60 As String
        <VBFixedString(25)> Public Bname70 As String
        <VBFixedString(100)> Public Bpath70 As String
        <VBFixedString(25)> Public Bname80 As String
        <VBFixedString(100)> Public Bpath80 As String
        <VBFixedString(25)> Public Bname90 As String
        <VBFixedString(100)> Public Bpath90 As String
        <VBFixedString(25)> Public Bname100 As String
        <VBFixedString(100)> Public Bpath100 As String
    End Structure


    ''' <summary>
    ''' Buffer for one memo record, moved by loadNoPath and saveNoPath with type 9.
    ''' </summary>
    Public memorec0 As MemoRec
    ''' <summary>
    ''' Layout of one memo record; the fields total 1120 characters, the value of memoLn, so a
    ''' change of any width moves every later field in existing files.
    ''' </summary>
    Public Structure MemoRec
        <VBFixedString(1)> Public memotag0 As String
        <VBFixedString(4)> Public Recnum0 As String
        <VBFixedString(2)> Public read0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(2)> Public Month0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(2)> Public From0 As String
        <VBFixedString(1)> Public memotype0 As String
        <VBFixedString(1)> Public urgent0 As String
        <VBFixedString(5)> Public Account0 As String
        <VBFixedString(1000)> Public description0 As String
        <VBFixedString(48)> Public email0 As String
        <VBFixedString(43)> Public spare0 As String
    End Structure
    ''' <summary>
    ''' Buffer for the shared company setup: loadone reads it, and saveone or saveNoPath writes it,
    ''' with type 6 and record length SUln.
    ''' </summary>
    Public AllSetup0 As AllSetup
    ''' <summary>
    ''' Layout of AllSetup.fil; the fields add up to exactly 1536 characters, the value of SUln, so
    ''' a new field must take its width from a spare field or later fields would be read from other
    ''' offsets in existing files.
    ''' </summary>
    Public Structure AllSetup


        ' obsolete *************************************
        <VBFixedString(6)> Public notUSED0 As String
        <VBFixedString(12)> Public spare10 As String
        <VBFixedString(4)> Public taxdefault0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(1)> Public gstaccrual0 As String
        <VBFixedString(2)> Public startmonth0 As String
        <VBFixedString(1)> Public DeposCashCk0 As String
        <VBFixedString(1)> Public DeposChqCk0 As String
        <VBFixedString(1)> Public DeposOtherCk0 As String
        <VBFixedString(3)> Public remitNumber0 As String
        <VBFixedString(15)> Public noNum0 As String
        <VBFixedString(15)> Public InvCodeName0 As String
        <VBFixedString(15)> Public InvSpareName0 As String
        <VBFixedString(15)> Public InvOrderName0 As String
        <VBFixedString(15)> Public InvjobName0 As String
        <VBFixedString(4)> Public InvPerBook0 As String
        <VBFixedString(1)> Public PointsPerDoll0 As String
        <VBFixedString(15)> Public OrdCodeName0 As String
        <VBFixedString(15)> Public OrdSpareName0 As String
        <VBFixedString(4)> Public OrdPerBook0 As String
        <VBFixedString(14)> Public MySTaxNum0 As String

        <VBFixedString(3)> Public deletedays0 As String
        <VBFixedString(2)> Public interval0 As String
        <VBFixedString(1)> Public soundAlarm0 As String
        <VBFixedString(8)> Public card1name0 As String
        <VBFixedString(8)> Public card2name0 As String
        <VBFixedString(8)> Public card3name0 As String
        <VBFixedString(8)> Public card4name0 As String
        <VBFixedString(8)> Public card5name0 As String
        <VBFixedString(3)> Public card1cat0 As String
        <VBFixedString(3)> Public card2cat0 As String
        <VBFixedString(3)> Public card3cat0 As String
        <VBFixedString(3)> Public card4cat0 As String
        <VBFixedString(3)> Public card5cat0 As String
        <VBFixedString(3)> Public chequecat0 As String
        <VBFixedString(3)> Public eftposcat0 As String
        <VBFixedString(3)> Public cashcat0 As String
        <VBFixedString(2)> Public card1bank0 As String
        <VBFixedString(2)> Public card2bank0 As String
        <VBFixedString(2)> Public card3bank0 As String
        <VBFixedString(2)> Public card4bank0 As String
        <VBFixedString(2)> Public card5bank0 As String
        <VBFixedString(2)> Public chequebank0 As String
        <VBFixedString(2)> Public eftposbank0 As String
        <VBFixedString(2)> Public cashbank0 As String
        <VBFixedString(5)> Public custCardPre0 As String
        <VBFixedString(1)> Public notheldList0 As String
        <VBFixedString(1)> Public nonStockList0 As String
        <VBFixedString(1)> Public checkA4Page0 As String
        <VBFixedString(1)> Public payday0 As String
        <VBFixedString(10)> Public PayRunDate0 As String
        <VBFixedString(5)> Public SuperCon0 As String
        <VBFixedString(5)> Public TaxCredAct0 As String
        <VBFixedString(3)> Public TaxCatNum0 As String
        <VBFixedString(2)> Public TaxBankNum0 As String
        <VBFixedString(18)> Public TaxPayRef0 As String
        <VBFixedString(12)> Public leaveAccrual0 As String

        'business details
        <VBFixedString(76)> Public BizName0 As String
        <VBFixedString(76)> Public BizAdd0 As String
        <VBFixedString(26)> Public Bizcity0 As String
        <VBFixedString(3)> Public BizState0 As String
        <VBFixedString(4)> Public BizPcode0 As String
        <VBFixedString(23)> Public Bizcontact0 As String
        <VBFixedString(12)> Public BizPh0 As String
        'abn wage
        <VBFixedString(11)> Public abnWage0 As String
        <VBFixedString(3)> Public abnWageBranch0 As String
        <VBFixedString(6)> Public FBTGrossup0 As String
        <VBFixedString(6)> Public FBTfreeMin0 As String
        <VBFixedString(1)> Public recchk0 As String
        <VBFixedString(2)> Public BKimpDays0 As String
        <VBFixedString(10)> Public takdate0 As String
        <VBFixedString(10)> Public clientid0 As String
        <VBFixedString(10)> Public PaidonDate0 As String 'wages paid on date
        <VBFixedString(167)> Public notused20 As String

        'sets leave loading
        <VBFixedString(5)> Public LeaveLoadingThreshold0 As String
        <VBFixedString(1)> Public chDatePrice0 As String
        <VBFixedString(1)> Public chDateQTY0 As String
        <VBFixedString(1)> Public NoStock0 As String


        <VBFixedString(1)> Public SendWageTax0 As String
        <VBFixedString(1)> Public SendWageNet0 As String
        <VBFixedString(1)> Public SendWageSuper0 As String
        <VBFixedString(1)> Public SendWageAdj0 As String

        <VBFixedString(4)> Public sparew0 As String


        <VBFixedString(1)> Public backupFold0 As String
        <VBFixedString(1)> Public AllDaytake0 As String
        <VBFixedString(400)> Public bankdate0 As String

        'pin# for super user
        <VBFixedString(50)> Public superuser0 As String
        <VBFixedString(20)> Public superPass0 As String

        <VBFixedString(292)> Public spare0 As String

    End Structure


    ''' <summary>
    ''' Buffer for the per-computer settings kept in pinSetup&lt;computer&gt;.fil, moved by loadone
    ''' and saveone with type 26 and record length pinsetupln.
    ''' </summary>
    Public pinSetup0 As pinSetup
    ''' <summary>
    ''' Layout of the per-computer settings; the fields total 500 characters, matching pinsetupln.
    ''' It holds the mail settings EmailCust uses and letterheadnum0, which LOADHEAD sets to "1"
    ''' when it creates a letterhead file.
    ''' </summary>
    Public Structure pinSetup

        <VBFixedString(4)> Public pinMaster0 As String
        <VBFixedString(4)> Public pinBackup0 As String
        <VBFixedString(4)> Public pinUNins0 As String
        <VBFixedString(4)> Public pinPhone0 As String
        <VBFixedString(4)> Public pinDiary0 As String
        <VBFixedString(4)> Public pinPrice0 As String
        <VBFixedString(4)> Public pinOrder0 As String
        <VBFixedString(4)> Public pinCredit0 As String
        <VBFixedString(4)> Public pinPoint0 As String
        <VBFixedString(4)> Public pinLedger0 As String
        <VBFixedString(4)> Public pinInvoice0 As String
        <VBFixedString(4)> Public pinChangeiv0 As String
        <VBFixedString(4)> Public pinRemote0 As String
        <VBFixedString(4)> Public pinChangeOrd0 As String
        <VBFixedString(4)> Public pinChangePos0 As String
        <VBFixedString(4)> Public pinChangeSk0 As String
        <VBFixedString(4)> Public pinArchive0 As String
        <VBFixedString(4)> Public pinPosSetup0 As String
        <VBFixedString(4)> Public pinwages0 As String

        <VBFixedString(1)> Public SSL0 As String
        ''' <summary>
        ''' Three characters wide, so a port up to 999 fits; EmailCust writes "587" here for its
        ''' fallback mail settings.
        ''' </summary>
        <VBFixedString(3)> Public port0 As String
        <VBFixedString(12)> Public notused0 As String

        <VBFixedString(40)> Public EmailAdd0 As String
        <VBFixedString(1)> Public useOutlook0 As String
        <VBFixedString(2)> Public user0 As String

        <VBFixedString(1)> Public catsort0 As String

        <VBFixedString(4)> Public PhComPort0 As String
        <VBFixedString(6)> Public PhBaudRate0 As String

        <VBFixedString(40)> Public smtpUser0 As String

        <VBFixedString(1)> Public GetContacts0 As String
        <VBFixedString(50)> Public EmailSMTP0 As String
        <VBFixedString(1)> Public AcctCk0 As String
        <VBFixedString(1)> Public NameCk0 As String
        <VBFixedString(1)> Public InvoiceCk0 As String
        <VBFixedString(1)> Public chekCk0 As String
        <VBFixedString(1)> Public DesCk0 As String
        <VBFixedString(1)> Public OrderCk0 As String
        <VBFixedString(1)> Public RemitCk0 As String
        <VBFixedString(1)> Public DepositCk0 As String
        <VBFixedString(1)> Public bknamCk0 As String
        <VBFixedString(1)> Public AccNamCk0 As String
        <VBFixedString(1)> Public BranchCk0 As String
        <VBFixedString(1)> Public MaxList0 As String
        <VBFixedString(1)> Public Maxheight0 As String
        <VBFixedString(1)> Public scrollbut0 As String
        <VBFixedString(1)> Public autoKeys0 As String
        <VBFixedString(1)> Public keysOn0 As String
        <VBFixedString(1)> Public letterheadnum0 As String
        <VBFixedString(1)> Public autohideoff0 As String
        <VBFixedString(100)> Public cloudDrive0 As String
        <VBFixedString(1)> Public bulkdepCk0 As String
        <VBFixedString(20)> Public smtpPassword0 As String
        <VBFixedString(124)> Public spare0 As String
    End Structure
    ''' <summary>
    ''' Buffer for the 30-character licence record that PUP fills before saveNoPath and reads after
    ''' loadNoPath, both with type 30.
    ''' </summary>
    Public pupfile0 As pupy
    ''' <summary>
    ''' Three 10-character fields: nam0 holds the drive volume label, stat0 a day number based on
    ''' todaynumber or a fixed marker, and number0 a value made from the clock.
    ''' </summary>
    Public Structure pupy
        <VBFixedString(10)> Public nam0 As String
        <VBFixedString(10)> Public stat0 As String
        <VBFixedString(10)> Public number0 As String
    End Structure


    Public backupOffTag As Integer
    Public Utilfile0 As Utilfil
    '*****************
    Public contact As Integer
    ''' <summary>
    ''' When 1, EmailCust sends only message1 and the letterhead, without the serial and unlock-code
    ''' line, and does not force the fallback mail settings.
    ''' </summary>
    Public Emailanytag As Integer
    Public usedfTag As Integer
    ''' <summary>
    ''' Shared counter: LOADHEAD loops with it, PUP stores a day count in it and EmailCust uses it
    ''' while splitting and converting text, so calling one of these overwrites any caller's use of
    ''' it.
    ''' </summary>
    Public I As Integer
    ''' <summary>
    ''' Counts wrong unlock entries in PUP case 3; the program ends on a failure while it is 3, so
    ''' if nothing else changes it, the fourth wrong entry in a session closes the program.
    ''' </summary>
    Public J As Integer
    Public H As Integer
    Public CheckExit As Integer
    Public loadheadfile As Integer
    Public SortIndex As Integer
    Public backstart As Integer



    Public code As String
    Public password As Integer
    Public Timenow As String
    Public usernum As Integer


    'password check counter
    Public chekCnt As Integer
    '***********
    Public loadpro As Integer
    Public showdaysleft As Integer
    Public bizName As String
    Public backpath As String
    Public backFrom As String
    Public doneback As Integer

    '*********************************
    'dates
    Public dateday0 As String
    ''' <summary>
    ''' Set by loaddate and PUP: day and month as two digits, the dash, and a four-digit year;
    ''' todaynumber is computed from them.
    ''' </summary>
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    'todays equivalent day number
    Public todaynumber As Double
    '***********************************
    Public price(20) As String
    Public des(20) As String
    Public qtyAray(20) As Integer ' needed by invoice bar code
    ''' <summary>
    ''' Holds TextBox references so a loop can clear them together; each slot is Nothing until other
    ''' code fills it.
    ''' </summary>
    Public qtys(20) As TextBox ' control array for easy clear
    Public skiptag As Integer
    Public keyrept As Integer

    ''' <summary>
    ''' Data folder ending in a backslash, set by LoadNetPath; loadone and saveone put it before
    ''' every file name, and an empty value makes those names relative to the current directory.
    ''' </summary>
    Public NetPath As String
    Public memoPath As String
    Public loadprint As String
    ''' <summary>
    ''' Trimmed computer number from Util.fil; it is added to the pinSetup, lhead- and lheadpic-
    ''' file names so each computer has its own copies.
    ''' </summary>
    Public computer As String
    ''' <summary>
    ''' Buffer for type 7 in loadone and saveone; CompSetup's fields take 548 characters of the 2048
    ''' in compsetupln.
    ''' </summary>
    Public CompSetup0 As CompSetup

    Public mailSent As Boolean = False

    Public Structure CompSetup
        <VBFixedString(1)> Public AlwaysToolbar0 As String 'Addin For Always Toolbar
        <VBFixedString(1)> Public ChangeToToolbar0 As String 'Addin For Always Toolbar
        <VBFixedString(4)> Public leftToolbar0 As String ' position of toolbar
        <VBFixedString(2)> Public BackDrive0 As String ' Drive
        <VBFixedString(1)> Public BackPictures0 As String ' Pictures
        <VBFixedString(1)> Public BackDocman0 As String ' doc man
        <VBFixedString(1)> Public BackAuto0 As String ' Auto-Daily
        <VBFixedString(5)> Public BackTime0 As String ' TIME 00:00
        <VBFixedString(1)> Public backcopys0 As String 'optional max 3 copys
        <VBFixedString(1)> Public backcompany10 As String
        <VBFixedString(1)> Public backcompany20 As String
        <VBFixedString(1)> Public backcompany30 As String
        <VBFixedString(1)> Public backcompany40 As String
        <VBFixedString(1)> Public backcompany50 As String
        <VBFixedString(5)> Public memotop0 As String
        <VBFixedString(5)> Public memoleft0 As String
        <VBFixedString(5)> Public memotexthieght0 As String
        <VBFixedString(1)> Public mailReadReceipt0 As String
        <VBFixedString(1)> Public copyemail0 As String
        <VBFixedString(1)> Public backcompany60 As String
        <VBFixedString(1)> Public backcompany70 As String
        <VBFixedString(1)> Public backcompany80 As String
        <VBFixedString(1)> Public backcompany90 As String
        <VBFixedString(1)> Public backcompany100 As String
        <VBFixedString(1)> Public backsign40 As String
        <VBFixedString(1)> Public doCloudBackup0 As String
        <VBFixedString(502)> Public spare0 As String
    End Structure

    Public Num1 As Long
    Public Num2 As Long
    Public Num3 As Long
    Public Num4 As Long
    Public receipt As String
    Public namestr As String
    Public addstr As String
    Public citystr As String
    Public PhStr As String
    Public contactstr As String
    Public emailStr As String
    Public monthStr As String
    Public YearStr As String
    Public emailordertag As Integer
    Public redone As Integer
    Public message1 As String
    ''' <summary>
    ''' Letterhead records 1 to 18 of the per-computer letterhead file, filled by LOADHEAD; entries
    ''' 1 to 8 are the text lines drawn and printed, and entry 17 holds the logo file name, position
    ''' and size. Index 0 is not filled here.
    ''' </summary>
    Public HEAD0(18) As head
    ''' <summary>
    ''' Filled by loadone type 15, which always reads record 1 of the file into the index given.
    ''' </summary>
    Public HEADtag0(4) As head
    Public ptot As Decimal
    'head
    Public Structure head
        ''' <summary>
        ''' Each head record is 192 characters, the record length LOADHEAD passes; positions, sizes
        ''' and style flags are stored as text and turned into numbers with Val or CSng where used.
        ''' </summary>
        <VBFixedString(100)> Public textdata0 As String
        <VBFixedString(40)> Public fontname0 As String
        <VBFixedString(20)> Public colorname0 As String
        <VBFixedString(2)> Public sizenum0 As String
        <VBFixedString(1)> Public boldtype0 As String
        <VBFixedString(1)> Public ittype0 As String
        <VBFixedString(1)> Public underline0 As String
        <VBFixedString(6)> Public toppos0 As String
        <VBFixedString(6)> Public leftpos0 As String
        <VBFixedString(3)> Public width0 As String
        <VBFixedString(3)> Public height0 As String
        <VBFixedString(9)> Public spare0 As String
    End Structure

    ''' <summary>
    ''' Sorts arr in place from index start to last inclusive, ordered by each element's string
    ''' form: a parallel array of ToString keys is built and Array.Sort reorders the keys and arr
    ''' together. With start 1 and last 5 the length passed is 5 - 1 + 1 = 5. Because keys are
    ''' strings, "10" sorts before "9". SortIndex is set from insortindex but not read here.
    ''' </summary>
    Public Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        Dim I As Integer
        Dim intarraysize As Integer
        SortIndex = insortindex
        intarraysize = UBound(arr)
        Dim arrString(intarraysize) As String
        For I = 0 To intarraysize
            arrString(I) = arr.GetValue(I).ToString
        Next
        System.Array.Sort(arrString, arr, start, last - start + 1)
    End Sub

    ''' <summary>
    ''' Capitalises the first character and every character that follows a space, full stop or
    ''' comma, then appends one space: "john smith,jr" gives "John Smith,Jr ". Text whose trimmed
    ''' length is under 2 is fully uppercased instead, so "a" gives "A ". The input is not trimmed,
    ''' so leading spaces are kept.
    ''' </summary>
    Public Function BCaseF(ByVal textdata As String) As String
        Dim J As Integer
        If Trim(textdata).Length < 2 Then
            textdata = UCase(textdata & " ")
            Return textdata
        End If
        ' Mid used as a statement replaces characters inside textdata in place.
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        For J = 2 To Len(textdata)
            If Mid(textdata, J - 1, 1) = " " Or Mid(textdata, J - 1, 1) = "." Or Mid(textdata, J - 1, 1) = "," Then
                Mid(textdata, J, 1) = UCase(Mid(textdata, J, 1))
            End If
        Next J
        Return textdata & " "
    End Function

    ''' <summary>
    ''' Builds the font for HEAD0(rcnum): a blank name becomes Times New Roman and is written back
    ''' into HEAD0, the size comes from sizenum0 through CSng, and each flag equal to "1" adds bold,
    ''' italic or underline by making a new Font from the previous one. A blank or non-numeric size
    ''' makes CSng throw; in LOADHEAD, On Error Resume Next then skips that label's font assignment.
    ''' </summary>
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font
        Dim newfont As Font
        If Trim(HEAD0(rcnum).fontname0).Equals("") Then HEAD0(rcnum).fontname0 = Trim("Times New Roman")
        newfont = New Font(Trim(HEAD0(rcnum).fontname0), CSng(HEAD0(rcnum).sizenum0), FontStyle.Regular)

        If HEAD0(rcnum).boldtype0.Equals("1") Then newfont = New Font(newfont, newfont.Style Or FontStyle.Bold)
        If HEAD0(rcnum).ittype0.Equals("1") Then newfont = New Font(newfont, newfont.Style Or FontStyle.Italic)
        If HEAD0(rcnum).underline0.Equals("1") Then newfont = New Font(newfont, newfont.Style Or FontStyle.Underline)
        Return newfont
    End Function

    ''' <summary>
    ''' Offsets added to the x and y of PrintImage, PrintText and PrintPicture, so setting them
    ''' moves all that printed output together.
    ''' </summary>
    Public alinex As Integer
    Public aliney As Integer
    Public Sub LOADHEAD()
        On Error Resume Next 'jpeg copy  below
        ' When lheadpic1.jpg is absent, both the bmp and jpg pictures are copied to lheadpic1
        ' names; a missing source fails silently under Resume Next.
        Dim fi As FileInfo = New FileInfo(NetPath & "lheadpic1.jpg")
        If Not fi.Exists Then
            FileCopy(NetPath & "lheadpic.bmp", NetPath & "lheadpic1.bmp")
            FileCopy(NetPath & "lheadpic.jpg", NetPath & "lheadpic1.jpg")
            fi = Nothing
        End If
        Dim headFile As FileInfo = New FileInfo(NetPath & "lhead-" & computer & ".fil")
        ' First run on a computer: the pinSetup record is loaded before letterheadnum0 is set, so
        ' saveone writes its other settings back unchanged, and lhead1.fil with both pictures is
        ' copied to this computer's names, so the computer starts from letterhead 1.
        If Not headFile.Exists Then
            '****** activate this to replace letterhead ***********
            loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
            pinSetup0.letterheadnum0 = "1"
            FileCopy(NetPath + "lhead1.fil", NetPath + "lhead-" + computer + ".fil")
            FileCopy(NetPath + "lheadpic.bmp", NetPath + "lheadpic-" + computer + ".bmp")
            FileCopy(NetPath + "lheadpic.jpg", NetPath + "lheadpic-" + computer + ".jpg")
            headFile = Nothing
            saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        End If
        ' Reads records 1 to 18, 192 characters each, into HEAD0 by type 5; the literal 18 only
        ' fills the ByRef count argument.
        For I = 1 To 18
            loadone("lhead-" & computer & ".fil", 18, I, 5, 192)
        Next

        On Error Resume Next
        Form1.NameLabel.Font = GetFontFromRecordf(1)
        Form1.NameLabel.Text = Trim(HEAD0(1).textdata0)
        ' Each label's top is the stored position less 5; PrintLetterhead uses the same stored
        ' positions without that shift.
        Form1.NameLabel.Top = Val(HEAD0(1).toppos0) - 5
        Form1.NameLabel.Left = Val(HEAD0(1).leftpos0)
        ' Color.FromName takes a known colour name such as "Black" or "Navy".
        Form1.NameLabel.ForeColor = Color.FromName(Trim(HEAD0(1).colorname0))
        'address
        Form1.AddressLabel.Font = GetFontFromRecordf(2)
        Form1.AddressLabel.Text = Trim(HEAD0(2).textdata0)
        Form1.AddressLabel.Top = Val(HEAD0(2).toppos0) - 5
        Form1.AddressLabel.Left = Val(HEAD0(2).leftpos0)
        Form1.AddressLabel.ForeColor = Color.FromName(Trim(HEAD0(2).colorname0))
        'city1
        Form1.CityPostLabel.Font = GetFontFromRecordf(3)
        Form1.CityPostLabel.Text = Trim(HEAD0(3).textdata0)
        Form1.CityPostLabel.Top = Val(HEAD0(3).toppos0) - 5
        Form1.CityPostLabel.Left = Val(HEAD0(3).leftpos0)
        Form1.CityPostLabel.ForeColor = Color.FromName(Trim(HEAD0(3).colorname0))
        'phone
        Form1.PhoneLabel.Font = GetFontFromRecordf(4)
        Form1.PhoneLabel.Text = Trim(HEAD0(4).textdata0)
        Form1.PhoneLabel.Top = Val(HEAD0(4).toppos0) - 5
        Form1.PhoneLabel.Left = Val(HEAD0(4).leftpos0)
        Form1.PhoneLabel.ForeColor = Color.FromName(Trim(HEAD0(4).colorname0))
        'abn
        Form1.ABNLabel.Font = GetFontFromRecordf(5)
        Form1.ABNLabel.Text = Trim(HEAD0(5).textdata0)
        Form1.ABNLabel.Top = Val(HEAD0(5).toppos0) - 5
        Form1.ABNLabel.Left = Val(HEAD0(5).leftpos0)
        Form1.ABNLabel.ForeColor = Color.FromName(Trim(HEAD0(5).colorname0))
        'email#
        Form1.EmailLabel.Font = GetFontFromRecordf(6)
        Form1.EmailLabel.Text = Trim(HEAD0(6).textdata0)
        Form1.EmailLabel.Top = Val(HEAD0(6).toppos0) - 5
        Form1.EmailLabel.Left = Val(HEAD0(6).leftpos0)
        Form1.EmailLabel.ForeColor = Color.FromName(Trim(HEAD0(6).colorname0))
        'spare1
        Form1.Spare1Label.Font = GetFontFromRecordf(7)
        Form1.Spare1Label.Text = Trim(HEAD0(7).textdata0)
        Form1.Spare1Label.Top = Val(HEAD0(7).toppos0) - 5
        Form1.Spare1Label.Left = Val(HEAD0(7).leftpos0)
        Form1.Spare1Label.ForeColor = Color.FromName(Trim(HEAD0(7).colorname0))
        'spare2
        Form1.Spare2Label.Font = GetFontFromRecordf(8)
        Form1.Spare2Label.Text = Trim(HEAD0(8).textdata0)
        Form1.Spare2Label.Top = Val(HEAD0(8).toppos0) - 5
        Form1.Spare2Label.Left = Val(HEAD0(8).leftpos0)
        Form1.Spare2Label.ForeColor = Color.FromName(Trim(HEAD0(8).colorname0))
        ' Entry 17 names the logo file inside NetPath; when it exists it is loaded twice, once
        ' into LogoImage for PrintLetterhead and once into the form's picture box, which gets the
        ' stored position and size.
        If System.IO.File.Exists(NetPath & Trim(HEAD0(17).textdata0)) Then
            LogoImage = New System.Drawing.Bitmap(NetPath & Trim(HEAD0(17).textdata0))
            Form1.BizPic.Image = New System.Drawing.Bitmap(NetPath & Trim(HEAD0(17).textdata0))
            Form1.BizPic.Top = Val(HEAD0(17).toppos0) - 5
            Form1.BizPic.Left = Val(HEAD0(17).leftpos0)
            Form1.BizPic.Width = Val(HEAD0(17).width0)
            Form1.BizPic.Height = Val(HEAD0(17).height0)
        Else
            ' Otherwise the name is cleared in memory and both images become the white bitmap from
            ' the resources, so printing still has an image to draw.
            HEAD0(17).textdata0 = ""
            Form1.BizPic.Image = New System.Drawing.Bitmap(My.Resources.white)
            LogoImage = New System.Drawing.Bitmap(My.Resources.white)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilt by each LOADDiaryFile call; entries 1 to the count it returns hold due alarms.
    ''' </summary>
    Public diaryArray0() As alarmRec
    Public alarmrec0 As alarmRec
    Public tempalarmrec0 As alarmRec
    Public alarmEndi As Integer
    Public alarmrecnum As Integer
    ''' <summary>
    ''' The list alarmcall showed last, compared with the new list so an unchanged list is not shown
    ''' twice.
    ''' </summary>
    Public alarmshown As String = ""
    Public Structure alarmRec
        <VBFixedString(10)> Public Recnum0 As String
        <VBFixedString(10)> Public diarynum0 As String
        <VBFixedString(2)> Public month0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(1)> Public company0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(40)> Public address0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(14)> Public phone0 As String
        <VBFixedString(14)> Public mob0 As String
        <VBFixedString(5)> Public alarmtime0 As String
        <VBFixedString(2)> Public user0 As String
        <VBFixedString(251)> Public description0 As String
    End Structure
    ''' <summary>
    ''' Record lengths in characters passed to the file helpers: SUln and pinsetupln equal the
    ''' AllSetup and pinSetup totals, utln is one more than Utilfil's 1274, and compsetupln is
    ''' larger than CompSetup's 548.
    ''' </summary>
    Public compsetupln As Integer = 2048
    Public pinsetupln As Integer = 500
    Public SUln As Integer = 1536
    Public utln As Integer = 1275


    ''' <summary>
    ''' Draws Image into the given box shifted by alinex and aliney; any drawing error is ignored.
    ''' </summary>
    Public Sub PrintImage(ByRef PrintArgs As System.Drawing.Printing.PrintPageEventArgs, ByRef Image As System.Drawing.Image, ByVal LeftPos As Integer, ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)
        On Error Resume Next
        PrintArgs.Graphics.DrawImage(Image, LeftPos + alinex, TopPos + aliney, Width, Height)
    End Sub

    ''' <summary>
    ''' Set by LOADHEAD from the logo file or the white resource, then drawn by PrintLetterhead.
    ''' </summary>
    Public LogoImage As Bitmap
    ''' <summary>
    ''' Print settings shared with PrintText, which reads them on every call; PrintLetterhead
    ''' overwrites them per line.
    ''' </summary>
    Public PFontName As String = "Arial"
    Public PFontSize As Integer = 10
    Public PFontBold As Boolean = False
    Public PFontItalic As Boolean = False
    Public PFontUnderline As Boolean = False
    Public PForeColor As Color = Color.Black
    Public PDrawWidth As Single = 0.5F
    ''' <summary>
    ''' e is taken as Object and passed on to PrintImage and PrintText, which expect a
    ''' PrintPageEventArgs, so it has to be one. LOADHEAD runs first on every call, so each printed
    ''' page rereads the letterhead file and resets Form1's labels.
    ''' </summary>
    Public Sub PrintLetterhead(ByVal e As Object)
        Dim lineNum As Integer
        LOADHEAD()
        On Error GoTo l0
        ' A zero or blank logo width or height becomes 5, in memory only, so DrawImage gets a
        ' positive size.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"
        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))
        For lineNum = 1 To 8
            PFontName = Trim(HEAD0(lineNum).fontname0)
            PFontSize = Val(Trim(HEAD0(lineNum).sizenum0))
            If PFontSize = 0 Then PFontSize = 8
            PFontBold = Val(Trim(HEAD0(lineNum).boldtype0)) = 1
            PFontItalic = Val(Trim(HEAD0(lineNum).ittype0)) = 1
            PFontUnderline = Val(Trim(HEAD0(lineNum).underline0)) = 1
            PForeColor = Color.FromName(Trim(HEAD0(lineNum).colorname0))
            PrintText(e, Trim(HEAD0(lineNum).textdata0), Val(HEAD0(lineNum).leftpos0), Val(HEAD0(lineNum).toppos0), True)
        Next lineNum
        PForeColor = Color.Black
        Exit Sub
l0:
        ' Any error stops the remaining lines, shows the error number and text, and restores the
        ' black colour.
        MsgBox(" Error in Letter Head " & Str(Err.Number()) & Err.Description())
        PForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Str of a year has a leading space, so Mid from position 2 gives the four digits. todaynumber
    ''' is year * 360 + month * 30 + day, counting every month as 30 days: day 31 of month 1 and day
    ''' 1 of month 2 both add 61, so differences between these numbers are only approximate day
    ''' counts.
    ''' </summary>
    Public Sub loaddate() 'simple
        dateday0 = Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
    End Sub
    ''' <summary>
    ''' Reads every ln-character record of openname and appends to diaryArray0 those whose alarm is
    ''' due, counting them in DiaryEndi. The file is opened for reading while others may still read
    ''' and write it. DiaryEndi is increased from whatever value the caller passes, so callers reset
    ''' it first, as alarmlist does.
    ''' </summary>
    Public Sub LOADDiaryFile(ByVal openname As String, ByRef DiaryEndi As Integer, ByVal ln As Integer)
        Dim filluploop As Integer
        Dim errcnt As Integer = 0
        On Error GoTo l0
        Dim maxi As Integer = 1
        Dim stream As System.IO.FileStream = New System.IO.FileStream(openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        ' The record count is the file length over ln: 1380 characters with ln 460 gives 3. The
        ' array is rebuilt from 0 to that count with index 0 unused, so earlier contents are lost
        ' on every call.
        maxi = Val(stream.Length) / ln
        ReDim diaryArray0(maxi) 'starts at 1 sets the first record number to 1 and starts diaryArray0(1)

        Dim fsr As StreamReader = New System.IO.StreamReader(stream)
        Dim block(ln) As Char
        For filluploop = 1 To maxi
            ' start read....
            fsr.ReadBlock(block, 0, ln)
            ' Characters 11 to 20 hold diarynum; a blank or zero number skips the record.
            If Val(Mid(New String(block), 11, 10)) > 0 Then
                ' Now is cut to the minute, and the alarm moment uses the year at 25, the month at
                ' 21, the day at 23, and hour and minute from the "hh:mm" alarm time at 203 and
                ' 206; a record is kept when its alarm is not later than now. An impossible date
                ' throws and goes to l0, which ends the load with a message.
                Dim nowTime As DateTime = New DateTime(Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, Date.Now.Minute, 0)
                Dim alarmTime As DateTime = New DateTime(CInt(Val(Mid(New String(block), 25, 4))), CInt(Val(Mid(New String(block), 21, 2))), CInt(Val(Mid(New String(block), 23, 2))), CInt(Val(Mid(New String(block), 203, 2))), CInt(Val(Mid(New String(block), 206, 2))), 0)
                If Not (DateTime.Compare(nowTime, alarmTime) < 0) Then
                    DiaryEndi = DiaryEndi + 1
                    ' These offsets follow the alarmRec layout, which totals 460 characters, the
                    ' value of alarmLn.
                    diaryArray0(DiaryEndi).Recnum0 = Mid(block, 1, 10)
                    diaryArray0(DiaryEndi).diarynum0 = Mid(block, 11, 10)
                    diaryArray0(DiaryEndi).month0 = Mid(block, 21, 2)
                    diaryArray0(DiaryEndi).day0 = Mid(block, 23, 2)
                    diaryArray0(DiaryEndi).year0 = Mid(block, 25, 4)
                    diaryArray0(DiaryEndi).time0 = Mid(block, 29, 5)
                    diaryArray0(DiaryEndi).company0 = Mid(block, 34, 1)
                    diaryArray0(DiaryEndi).name0 = Mid(block, 35, 40)
                    diaryArray0(DiaryEndi).contact0 = Mid(block, 75, 30)
                    diaryArray0(DiaryEndi).address0 = Mid(block, 105, 40)
                    diaryArray0(DiaryEndi).city0 = Mid(block, 145, 30)
                    diaryArray0(DiaryEndi).phone0 = Mid(block, 175, 14)
                    diaryArray0(DiaryEndi).mob0 = Mid(block, 189, 14)
                    diaryArray0(DiaryEndi).alarmtime0 = Mid(block, 203, 5)
                    diaryArray0(DiaryEndi).user0 = Mid(block, 208, 2)
                    diaryArray0(DiaryEndi).description0 = Mid(block, 210, 251)
                End If
            End If
        Next
        ' close
        fsr = Nothing
        stream.Close()

        Exit Sub

l0:         'for record locking
        ' Errors 70 and 75 (permission denied and path/file access) are treated as a lock held by
        ' another user: wait one second and Resume, which reruns the failing statement. After four
        ' failures the user picks Retry, which restarts the count, or Cancel, which falls through
        ' to closing and reporting.
        If Err.Number() = 70 Or Err.Number() = 75 Then
            Thread.Sleep(1000)
            errcnt = errcnt + 1
            If errcnt = 4 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number()), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = vbRetry Then
                    errcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        fsr = Nothing
        If Not stream Is Nothing Then
            stream.Close()
        End If
        FileClose(2)
        MsgBox(openname & Str(DiaryEndi) & "OR a Record could not be loaded " & Err.Description)
        maxi = 0
    End Sub
    ''' <summary>
    ''' Shows in one message the diary alarms due now for this user or for all users.
    ''' </summary>
    Public Sub alarmcall()
        ' Rub is a shared scratch string that other helpers also overwrite, so it holds this list
        ' only until one of them runs.
        Rub = alarmlist()
        ' the list shown last time is not shown again, as each showing of the menu calls this
        If Rub <> "" And Rub <> alarmshown Then MsgBox(Rub, MsgBoxStyle.Information + MsgBoxStyle.SystemModal, "DIARY ALARMS")
        ' The shown list is stored even when empty, so a list that disappears and later returns
        ' unchanged is shown again.
        alarmshown = Rub
    End Sub
    ''' <summary>
    ''' The due alarms of alarm.fil (written by the diary), one time, name, phone and description each.
    ''' </summary>
    Public Function alarmlist() As String
        alarmlist = ""
        ' Without alarm.fil there are no alarms and the result stays empty.
        If Not File.Exists(NetPath & "alarm.fil") Then Exit Function
        alarmEndi = 0
        LOADDiaryFile(NetPath & "alarm.fil", alarmEndi, alarmLn)
        For alarmrecnum = 1 To alarmEndi
            alarmrec0 = diaryArray0(alarmrecnum)
            ' A blank user field means the alarm is for every user; otherwise its number must
            ' equal usernum.
            If Trim(alarmrec0.user0) = "" Or Val(alarmrec0.user0) = usernum Then
                alarmlist = alarmlist & Trim(alarmrec0.alarmtime0) & "  " & Trim(alarmrec0.name0) & "  " & Trim(alarmrec0.phone0) & vbCr & Trim(alarmrec0.description0) & vbCr & vbCr
            End If
        Next
    End Function
    ''' <summary>
    ''' Counts the records of openname into endi and, when typ is 4, fills User0(1 to 50). The file
    ''' is opened with reads and writes locked for everyone else, so another user holding it sends
    ''' this into the retry loop below.
    ''' </summary>
    Public Sub LOADuser(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcnt As Integer = 0
        On Error GoTo l0
        endi = 1 'first record
        FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        ' The record count is the file length over ln, rounded by Format and converted back to
        ' Integer: 3500 characters with Userln 70 gives 50.
        endi = Format(LOF(1) / ln, "0")
        Dim userIndex As Integer
        ' An empty users file gets 50 blank records numbered "01" to "50" written from User0; endi
        ' stays 0, so the read loop is skipped and those values stay in memory. A non-empty file
        ' always has 50 records read, whatever its length.
        If typ = 4 Then
            If endi = 0 Then
                For userIndex = 1 To 50
                    User0(userIndex).userNum0 = Format(userIndex, "00")
                    User0(userIndex).username0 = Space(14)
                    User0(userIndex).userEmail0 = Space(50)
                    User0(userIndex).userpin0 = Space(4)
                    FilePut(1, User0(userIndex), userIndex)
                Next
            Else
                endi = 50
            End If
        End If

        For userIndex = 1 To endi
            If typ = 4 Then FileGet(1, User0(userIndex), userIndex)

        Next userIndex
        FileClose(1)
        Exit Sub

l0:         'for record locking
        If Err.Number() = 70 Or Err.Number() = 75 Then
            Thread.Sleep(1000)
            errcnt = errcnt + 1
            ' Here the prompt comes after six failures and only when NetPath is set; with an empty
            ' NetPath the sixth failure falls through to the error message.
            If errcnt = 6 Then
                If Trim(NetPath) <> "" Then
                    If MsgBox(openname & vbCr & Err.Description & "Error - " & Str(Err.Number()) & vbCr & "Check Network or Step 4 in Company Wizard", _
                        MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked or Not Found") = vbRetry Then
                        errcnt = 0
                        Resume
                    End If
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        Dim rubb As String
        If typ = 4 Then rubb = "TO FIX CHECK OPTION 4 IN COMPANY WIZARD " & vbCr & "OR Ring GarroNex for Help"
        MsgBox(openname & " - Record could not be loaded " & Str(Err.Number()) & " " & Err.Description & vbCr & vbCr & rubb, MsgBoxStyle.Exclamation)
        ' endi is 0 after any failure, so callers read no records.
        endi = 0
    End Sub

    Public Rub As String
    Public d As String
    Public doctype As String
    ''' <summary>
    ''' Keeps the licence state in three 30-character files named Param1 followed by sysb3x.dll,
    ''' sysp3x.dll and sysw3x.dll, in the current directory, each holding one pupy record; Param3
    ''' selects the action and Param2 carries the value in or out. The volume label of the current
    ''' directory's drive is stored in nam0, so files read on another drive are treated by case 4 as
    ''' expired.
    ''' </summary>
    Public Sub PUP(ByVal Param1 As String, ByRef Param2 As String, ByVal Param3 As Integer)
        '######
        '1 = write new info to file
        '2 = load stat from number file to display
        '3 = user check but number by user and check if different from number file
        '4 = see if dir file # changed means reset # to 0 -1
        '5 = change file from new computer
        ' serial numbr = param1 / stat = param2
        '*********************************
        dateday0 = Right("0" & LTrim(Str(DateAndTime.Day(Now))), 2)
        ' Recomputes the same date fields and todaynumber as loaddate, so PUP uses today's values
        ' even if loaddate has not run.
        datemonth0 = Right("0" & LTrim(Str(Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(Year(Now)), 2, 4)
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
        Dim strDrive As String = Mid(CurDir(), 1, 2)
        Dim drive As New DriveInfo(strDrive)
        Dim hourNow As Integer = Hour(Now)
        ' The volume label is padded with spaces and cut to 10 characters to fit nam0.
        Dim xout As String = Mid(drive.VolumeLabel & "         ", 1, 10)
        Select Case Param3
            'writes to pup Area the info passed in param 2 info = param 2
            Case 1
                ' Case 1 starts a record in all three files: stat0 is todaynumber plus Param2, so
                ' Param2 "1" with todaynumber 728745 gives 728746, and number0 is the hour times
                ' the minute plus 256, from 256 up to 23 * 59 + 256 = 1613.
                pupfile0.nam0 = xout.PadRight(10)
                pupfile0.stat0 = (Val(todaynumber) + Val(Param2)).ToString.PadRight(10)
                pupfile0.number0 = (hourNow * Date.Now.Minute + 256).ToString.PadRight(10)
                saveNoPath(Param1 & "sysb3x.dll", 1, 1, 30, 30)
                saveNoPath(Param1 & "sysp3x.dll", 1, 1, 30, 30)
                saveNoPath(Param1 & "sysw3x.dll", 1, 1, 30, 30)
                Exit Sub
                'loads stat from pupfile0 appends number and puts it into param2
            Case 2
                ' Case 2 returns number0 of the first file in Param2, and makes a fresh value from
                ' the clock when it is below 256, which covers a blank or unread record.
                loadNoPath(Param1 & "sysb3x.dll", 1, 1, 30, 30)
                Param2 = Val(pupfile0.number0).ToString
                If Val(Param2) < 256 Then Param2 = (hourNow * Date.Now.Minute + 256).ToString
                Exit Sub
                ' main unlock #########################
            Case 3 'unlock
                ' Case 3 checks the code in Param2; a code shorter than four characters is refused
                ' at once, and a refused code clears d and the unlock box and counts a wrong
                ' attempt in J.
                loadNoPath(Param1 & "sysb3x.dll", 1, 1, 30, 30)

                'change stat in pup file by 3/2 then subtract to make number in pup a fake number
                'param2 need to separate stat
                Param2 = Trim(Param2)
                Dim param2len As Integer
                param2len = Len(Param2)
                If param2len < 4 Then
                    Beep()
                    d = ""
                    Exit Sub 'mess up
                End If
                If Mid(Param2, 1, 5) = "-6076" Then GoTo l0 ' backdoor number for updates
                If Mid(Param2, 1, param2len - 3) = Fix(Val(pupfile0.number0) * 3 / 2).ToString Then GoTo l0
                ' backdoor 1 = month * year*(3/4) 2 = uses date
                If Val(Mid(Param2, 1, param2len - 3)) = Fix(Val(datemonth0) * Val(dateyear0) * 3 / 4 + 1958) Then GoTo l0
                unlockForm.unlockBox.Text = " "
                unlockForm.unlockBox.UseSystemPasswordChar = False
                ' The attempt number shown is J + 1, since J is raised only after the message.
                MsgBox("Password Number is incorrect! / " & (J + 1).ToString, MsgBoxStyle.Exclamation, "Password Wrong 4 tries")
                '*******************************
                If J = 3 Then End ' FAILS OUT
                '*******************************
                J = J + 1
                d = "" 'needed to clear string
                Exit Sub ' mess up

                'proceed in unlocking
l0:
                ' An accepted code ending in 9 with Param1 "3XF" stores the 2060 marker in stat0
                ' of the first file, which case 4 reports as "360". The second file gets the
                ' marker when serial character 5 or 6 is "S", and the third when character 6 or 7
                ' is "E"; otherwise each gets 30 days only when the code starts with "0" or "-".
                If Right(Trim(Param2), 1) = "9" And UCase(Param1) = "3XF" Then
                    pupfile0.nam0 = xout.PadRight(10)
                    pupfile0.stat0 = "2060".PadRight(10)
                    pupfile0.number0 = (hourNow * Date.Now.Minute + 256).ToString.PadRight(10)
                    saveNoPath(Param1 & "sysb3x.dll", 1, 1, 30, 30)
                    If UCase(Mid(Utilfile0.serialNum0 & "    ", 6, 1)) = "S" Or UCase(Mid(Utilfile0.serialNum0 & "    ", 5, 1)) = "S" Then
                        saveNoPath(Param1 & "sysp3x.dll", 1, 1, 30, 30)
                    Else
                        If Mid(Param2, 1, 1) = "0" Or Mid(Param2, 1, 1) = Chr(45) Then
                            pupfile0.stat0 = (Val(todaynumber) + 30).ToString.PadRight(10)
                            saveNoPath(Param1 & "sysp3x.dll", 1, 1, 30, 30)
                        End If
                    End If
                    If UCase(Mid(Utilfile0.serialNum0 & "    ", 6, 1)) = "E" Or UCase(Mid(Utilfile0.serialNum0 & "    ", 7, 1)) = "E" Then
                        pupfile0.stat0 = "2060".PadRight(10)
                        saveNoPath(Param1 & "sysw3x.dll", 1, 1, 30, 30)
                    Else
                        If Mid(Param2, 1, 1) = "0" Or Mid(Param2, 1, 1) = Chr(45) Then
                            pupfile0.stat0 = (Val(todaynumber) + 30).ToString.PadRight(10)
                            saveNoPath(Param1 & "sysw3x.dll", 1, 1, 30, 30)
                        End If
                    End If
                    Exit Sub
                End If
                ' A code ending in 3 sets the period from the two characters before it, as 30-day
                ' months capped at 12: a code ending "063" gives 6 months, so stat0 is todaynumber
                ' + 180. The second file copies it when serial character 6 is "S", the third when
                ' character 6 or 7 is "E"; otherwise either gets 30 days only for a code starting
                ' with "0" or "-".
                If Right(Trim(Param2), 1) = "3" Then
                    pupfile0.nam0 = xout.PadRight(10)
                    'chars 3&4
                    Dim timey As Integer = Val(Mid(Param2, param2len - 2, 2))
                    If timey > 12 Then timey = 12
                    pupfile0.stat0 = (todaynumber + timey * 30).ToString.PadRight(10)
                    pupfile0.number0 = (hourNow * Date.Now.Minute + 256).ToString.PadRight(10) 'the chr plus 256
                    saveNoPath(Param1 & "sysb3x.dll", 1, 1, 30, 30)
                    If UCase(Mid(Utilfile0.serialNum0 & "    ", 6, 1)) = "S" Then
                        saveNoPath(Param1 & "sysp3x.dll", 1, 1, 30, 30)
                    Else
                        If Mid(Param2, 1, 1) = "0" Or Mid(Param2, 1, 1) = Chr(45) Then
                            pupfile0.stat0 = (Val(todaynumber) + 30).ToString.PadRight(10)
                            saveNoPath(Param1 & "sysp3x.dll", 1, 1, 30, 30)
                        End If
                    End If
                    If UCase(Mid(Utilfile0.serialNum0 & "    ", 6, 1)) = "E" Or UCase(Mid(Utilfile0.serialNum0 & "    ", 7, 1)) = "E" Then
                        pupfile0.stat0 = (todaynumber + timey * 30).ToString.PadRight(10)
                        saveNoPath(Param1 & "sysw3x.dll", 1, 1, 30, 30)
                    Else
                        If Mid(Param2, 1, 1) = "0" Or Mid(Param2, 1, 1) = Chr(45) Then
                            pupfile0.stat0 = (Val(todaynumber) + 30).ToString.PadRight(10)
                            saveNoPath(Param1 & "sysw3x.dll", 1, 1, 30, 30)
                        End If
                    End If
                    Exit Sub
                End If
                ' An accepted code with any other last character changes no file and clears d.
                d = "" 'needed to clear string
                Exit Sub ' mess up
                ' Case 4 = for checking unlock again
            Case 4, 5

                'use to find loadprint and doctype from numbr file to load
                loadNoPath(Param1 & "sysb3x.dll", 1, 1, 30, 30)
                ' Cases 4 and 5 read the first file; on the same drive the 2060 marker returns
                ' "360", and a stat0 from 1 to 390 days after todaynumber returns that count:
                ' stat0 728775 with todaynumber 728745 gives "30".
                If Trim(pupfile0.nam0) = Trim(xout) Then
                    If Val(pupfile0.stat0) = 2060 Then
                        Param2 = "360"
                        Exit Sub
                    End If

                    I = Val(pupfile0.stat0) - todaynumber
                    If I < 391 Then  ' 13 Months 390 days
                        If I > 0 Then
                            Param2 = I.ToString
                            Exit Sub
                        End If
                    End If
                End If
                ' Any other state, such as another drive's label, a past day number or more than
                ' 390 days ahead, rewrites all three files with yesterday's day number, so later
                ' checks also fail, and returns "0". Case 5 returns here; case 4 shows the lock
                ' message and ends the program.
                pupfile0.nam0 = xout.PadRight(10)
                pupfile0.stat0 = (Val(todaynumber) - 1).ToString.PadRight(10)
                pupfile0.number0 = (hourNow * Date.Now.Minute + 256).ToString.PadRight(10) 'the chr plus 256
                saveNoPath(Param1 & "sysb3x.dll", 1, 1, 30, 30)
                saveNoPath(Param1 & "sysp3x.dll", 1, 1, 30, 30)
                saveNoPath(Param1 & "sysw3x.dll", 1, 1, 30, 30)
                Param2 = "0"
                If Param3 = 5 Then Exit Sub
                MsgBox("Program Locked Please Unlock from the main menu", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, "GarroNex Unlock Note")
                End
        End Select
    End Sub

    ''' <summary>
    ''' Users 1 to 50 of the users file, filled by LOADuser; index 0 is not used there.
    ''' </summary>
    Public User0(50) As User
    ''' <summary>
    ''' Each user record is 70 characters, the value of Userln.
    ''' </summary>
    Public Structure User
        <VBFixedString(2)> Public userNum0 As String
        <VBFixedString(14)> Public username0 As String
        <VBFixedString(50)> Public userEmail0 As String
        <VBFixedString(4)> Public userpin0 As String
    End Structure
    Public Userln As Integer = 70

    ''' <summary>
    ''' alarmLn equals alarmRec's total of 460 characters and memoLn equals MemoRec's 1120, so each
    ''' read lines up with one record.
    ''' </summary>
    Public alarmLn As Integer = 460
    Public memoLn As Integer = 1120
    'locks network files
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcnt As Integer = 0
        On Error GoTo l0
        Dim check As Integer = 0
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Rounded count of ln-sized records: a 1536-character file with ln 1536 gives 1.
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 5 Then FileGet(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FileGet(1, AllSetup0, rcnum) 'makes company setup changes same for all
        If typ = 7 Then FileGet(1, CompSetup0, rcnum) 'needed for orders/invoices to load 0n change of company
        If typ = 15 Then FileGet(1, HEADtag0(rcnum), 1)
        If typ = 16 Then FileGet(1, docmanform.Docrec0, rcnum)
        If typ = 26 Then FileGet(1, pinSetup0, rcnum)
        FileClose(1)
        Exit Sub
l0:
        'for record locking
        If Err.Number() = 70 Or Err.Number() = 75 Then
            ' Same lock handling as LOADDiaryFile: one-second waits, a Retry/Cancel prompt on the
            ' fourth failure; Cancel or any other error closes the file, sets endi to 0 and
            ' reports the error.
            Thread.Sleep(1000)
            errcnt = errcnt + 1
            If errcnt = 4 Then
                If MsgBox(openname & " is  READ ONLY! " & Err.Description & " - " & Str(Err.Number()), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    errcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number()) & " - " & Err.Description)

    End Sub
    ' saves whole record
    ' the RCNUM is also the record number 1 for record 1
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        ' Writes the buffer for typ into record rcnum of NetPath plus openname: 4 User0(rcnum), 5
        ' HEAD0(rcnum), 6 AllSetup0, 7 CompSetup0, 16 docmanform.Docrec0, 26 pinSetup0. endi is
        ' counted before the write, so a record added past the end is not included in it.
        Dim errcnt As Integer = 0
        On Error GoTo l0
        'OPEN THE FILE
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 4 Then FilePut(1, User0(rcnum), rcnum)
        If typ = 5 Then FilePut(1, HEAD0(rcnum), rcnum)
        If typ = 6 Then FilePut(1, AllSetup0, rcnum)
        If typ = 7 Then FilePut(1, CompSetup0, rcnum)
        If typ = 16 Then FilePut(1, docmanform.Docrec0, rcnum)
        'put letter head changes same for all in company
        If typ = 26 Then FilePut(1, pinSetup0, rcnum)

        'CLOSE FILE
        FileClose(1)
        Exit Sub
l0:
        'for record locking
        If Err.Number() = 70 Or Err.Number() = 75 Then 'locked else deleted
            Thread.Sleep(1000)
            errcnt = errcnt + 1
            If errcnt = 4 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number()), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    errcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be saved " & Str(Err.Number()) & " - " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal)
    End Sub
    ''' <summary>
    ''' Like saveone, but openname is used as given, so a bare name such as Util.fil is relative to
    ''' the current directory. typ 2 writes Utilfile0, 4 User0(rcnum), 6 AllSetup0, 9 memorec0 and
    ''' 30 pupfile0.
    ''' </summary>
    Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcnt As Integer = 0
        On Error GoTo l0
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FilePut(1, Utilfile0, rcnum)
        ' typ 3 writes today as text in the pattern day-month-two-digit-year, a dot and the short
        ' weekday name; the True argument writes it as a fixed-length string without a length
        ' prefix.
        If typ = 3 Then
            Rub = Format(Now, "d-M-yy.ddd")
            FilePut(1, Rub, rcnum, True)
        End If
        If typ = 4 Then FilePut(1, User0(rcnum), rcnum)
        If typ = 6 Then FilePut(1, AllSetup0, rcnum)
        If typ = 9 Then FilePut(1, memorec0, rcnum)
        If typ = 30 Then FilePut(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
l0:
        'for record locking on unprotected files
        If Err.Number() = 70 Or Err.Number() = 75 Then
            Thread.Sleep(1000)
            errcnt = errcnt + 1
            If errcnt = 4 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number()), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    errcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        Dim rubb As String
        If typ = 4 Then rubb = "TO FIX CHECK OPTION 4 IN COMPANY WIZARD OR Ring GarroNex for Help"
        MsgBox(openname & " Record could not be saved " & Str(Err.Number()) & " - " & Err.Description & " (save no path sub)" & vbCr & vbCr & rubb, MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal)

    End Sub
    ''' <summary>
    ''' Reads record rcnum of openname, used as given, into the buffer for typ: 2 Utilfile0, 4
    ''' User0(rcnum), 9 memorec0, 30 pupfile0. Unlike the other helpers it opens with only reading
    ''' locked for others.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim errcnt As Integer = 0
        On Error GoTo l0

        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockRead, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then
            FileGet(1, Utilfile0, rcnum)
        End If
        If typ = 4 Then FileGet(1, User0(rcnum), rcnum)
        If typ = 9 Then
            FileGet(1, memorec0, rcnum)
        End If
        If typ = 30 Then FileGet(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
l0:
        'for record locking
        If Err.Number() = 70 Or Err.Number() = 75 Then
            Thread.Sleep(1000)
            errcnt = errcnt + 1
            If errcnt = 4 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number()), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    errcnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number()) & " - " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal)

    End Sub

    ''' <summary>
    ''' Sets NetPath to pathnew with a trailing backslash, but only when that folder contains
    ''' catnames.fil, which marks it as a data folder.
    ''' </summary>
    Public Sub LoadNetPath(ByVal pathnew As String)
        Dim errcnt As Integer = 0
        pathnew = Trim(pathnew)
        If Right(pathnew, 1) <> "\" Then pathnew = pathnew & "\"  ' adds a backslash
HERE2:
        Dim fi As FileInfo = New FileInfo(pathnew & "catnames.fil")
        'Check whether the file exists:
        If Not fi.Exists Then
            ' NetPath is emptied first, so loadnetset's Shell call runs netset.exe from the
            ' current directory, while its second start uses the copy in pathnew.
            NetPath = ""
            If errcnt < 2 Then Shell("explorer.exe " & pathnew, AppWinStyle.MinimizedNoFocus, False)
            loadnetset(pathnew & "netset.exe", 1, 1)
            If errcnt > 1 Then GoTo here7
            errcnt = errcnt + 1
            GoTo HERE2
here7:
            ' Reset closes every file opened with FileOpen before the user is asked.
            Reset()
            Dim result As MsgBoxResult
            result = MsgBox(NetPath + vbCr + "Data Files were not found or Network not found. " + vbCr + pathnew + vbCr + vbCr + "CHECK NETWORK then Press RETRY to try to Reconnect" + vbCr + "Press IGNORE to Fix or Change Data Folder" + vbCr + "Press ABORT to exit and then check network and re-open.", MsgBoxStyle.Critical + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.SystemModal, "Invalid Path or Network Path")
            If result = MsgBoxResult.Ignore Then GoTo here3
            ' Abort ends the whole program; Ignore continues below.
            If result = MsgBoxResult.Abort Then End
            If result = MsgBoxResult.Retry Then GoTo HERE2
here3:
            ' Ignore leaves NetPath empty, so data file names resolve against the current
            ' directory, and calls Form1's add-company handler.
            MsgBox("Network path has been temporarily set to the GarroNex Folder " + vbCr + CurDir() + vbCr + vbCr + "PLEASE Check Company Data Folder Setups only in this mode." + vbCr + "DO NOT INPUT DATA. Ring GarroNex For Help if needed!", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal)
            NetPath = ""
            Form1.addCompanyBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        NetPath = pathnew
    End Sub
    ''' <summary>
    ''' Reads Util.fil, stores con plus a space in the two-character ComputerNum0, saves it and sets
    ''' computer: con 3 gives "3 " in the file and computer "3", so this computer then uses
    ''' pinSetup3.fil and lhead-3.fil.
    ''' </summary>
    Public Sub savenewComputerNum(ByRef con As Integer)
        loadNoPath("Util.fil", 0, 1, 2, utln)
        Utilfile0.ComputerNum0 = con.ToString & " "
        saveNoPath("Util.fil", 0, 1, 2, utln)
        computer = Trim(Utilfile0.ComputerNum0)
    End Sub
    ''' <summary>
    ''' Starts the named file in the help folder under the current directory, maximised; a failed
    ''' start only shows the path. Dispose releases the Process object, not the started program.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)
        Rub = CurDir() & "\help\" & helpfile
        On Error GoTo l0
        Dim myprocess As New Process
        myprocess.StartInfo.FileName = Rub
        myprocess.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        myprocess.Start()
        myprocess.Dispose()
        Exit Sub
l0:
        On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & Rub)
    End Sub
    ''' <summary>
    ''' With Form1's ToolbarChange checked and noMin 0, Form2 is shown and Form1 hidden before the
    ''' start. noDir 0 puts the current directory before program; any other value uses it as given.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String, Optional ByVal noDir As Integer = 0, Optional ByVal noMin As Integer = 0, Optional ByVal off As Integer = 0)
        If Form1.ToolbarChange.Checked = True And noMin = 0 Then
            'is a pemanant toolbar
            Form2.Show()
            Form1.Hide()
        End If

        If noDir = 0 Then
            Rub = CurDir() + "\" + program
        Else
            Rub = program
        End If
        On Error GoTo l0
        Dim myprocess As New Process
        myprocess.StartInfo.FileName = Rub
        myprocess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        myprocess.Start()
        myprocess.Dispose()
        Exit Sub
l0:
        On Error Resume Next
        ' With off 1 a failed start offers a download; OK runs loadprogram again with a web
        ' address and noDir 1, and Cancel returns. Otherwise only the failure message is shown.
        If off = 1 Then
            If MsgBox("Open Office was not found do you wish to down load it from the BW web site? ", MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.OkCancel) = vbOK Then
                GoTo next5
            Else
                Exit Sub
            End If
        End If
        MsgBox("PROGRAM FILE COULD NOT LOAD OR IS NOT IN THIS VERSION - " & Rub)
        Exit Sub
next5:
        loadprogram("https://www.vendor.example/download/OpenOffice.exe", 1, 0)

    End Sub

    ''' <summary>
    ''' Runs netset.exe from NetPath maximised, then starts program as given; a failure of either
    ''' start is ignored.
    ''' </summary>
    Public Sub loadnetset(ByVal program As String, ByVal noDir As Integer, ByVal noMin As Integer)
        Try
            Shell(NetPath + "netset.exe", AppWinStyle.MaximizedFocus)
        Catch ex As Exception
        End Try

        Dim myprocess As New Process
        myprocess.StartInfo.FileName = program
        myprocess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        Try
            myprocess.Start()
        Catch ex As Exception
            myprocess.Dispose()
            Exit Sub
        End Try
        myprocess.Dispose()
    End Sub


    '######################################################################
    Public Sub EmailCust()
        ' Loads this computer's pinSetup, the shared AllSetup and Util.fil, makes sure the licence
        ' files exist, and builds subject and body from the letterhead, serial and message1, with
        ' emailordertag and Emailanytag choosing the text. With useOutlook0 0 the user edits the
        ' mail in EmailForm and it goes by SMTP; otherwise it goes to Outlook without a dialog.
        Dim ToCust As String
        Dim mtgno As String = ""
        Dim fromnum As String
        Dim emailchanged As Integer = 0
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        loadNoPath("Util.fil", 0, 1, 2, utln)
        ' The licence files are named from the first three serial characters; when the first file
        ' is missing PUP case 1 creates all three with one day, and case 2 then puts the record's
        ' clock number into mtgno for the unlock code.
        Dim fil As FileInfo = New FileInfo(Mid(Utilfile0.serialNum0, 1, 3) & "sysb3x.dll")
        If Not fil.Exists Then
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "1", 1)
        End If
        EmailForm.HideTopPanel.Visible = True
        PUP(Mid(Utilfile0.serialNum0, 1, 3), mtgno, 2)
        fromnum = "99"
        ' fromnum is the two characters after the serial's last dash: for "ABC-12-07" LastIndexOf
        ' gives 6, Mid starts at 8 and takes "07". Without a dash it stays "99", and a TRIAL
        ' serial gives "00".
        If InStr(Utilfile0.serialNum0, "-") > 0 Then
            fromnum = Trim(Utilfile0.serialNum0)
            fromnum = Trim(Mid(fromnum & "  ", fromnum.LastIndexOf("-") + 2, 2))
        End If
        If UCase(Trim(Utilfile0.serialNum0)) = "TRIAL" Then
            fromnum = "00"
        End If
        ' d is shared text; any value below 101, including an empty d whose Val is 0, adds "-D"
        ' and d to fromnum.
        If Val(d) < 101 Then fromnum = fromnum & "-D" & d

        If Mid(Utilfile0.serialNum0, 5, 1) = "X" Then
            ToCust = "N"
        Else
            ToCust = ""
        End If
        'validate smtp and email address
        If InStr(pinSetup0.EmailSMTP0 + " ", ".") = 0 Then pinSetup0.EmailSMTP0 = " "
        If InStr(pinSetup0.EmailAdd0 + " ", "@") = 0 Then pinSetup0.EmailAdd0 = " "
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)

        Dim Labelstring As String = "To:"
        EmailForm.To = "info@vendor.example"

        '////////////////////////////////////
HERE12:
        ' HERE12 is also the target after a failed send, so subject and body are rebuilt from
        ' scratch each time.
        If emailordertag > 0 Then
            EmailForm.Subject = "GarroNex ORDER From " & namestr
            EmailForm.Message = " Serial No. = " + Utilfile0.serialNum0 + vbCrLf + " Unlock Code = V" + ver + Mid(Utilfile0.serialNum0, 3, 1) + "-" + ToCust + "-" + mtgno + "-" + fromnum + " : "
            EmailForm.Message = EmailForm.Message & vbCrLf + message1 + vbCrLf + Trim(pinSetup0.EmailAdd0) + " "
        Else
            If message1 = "PLEASE SEND UNLOCK CODE" Then
                EmailForm.Subject = "UNLOCK CODE for " & Trim(HEAD0(1).textdata0)
            Else

                EmailForm.Subject = "Mail From "
            End If
            EmailForm.Message = "From " & vbCrLf + Trim(HEAD0(1).textdata0) & " " & vbCrLf _
                + Trim(HEAD0(2).textdata0) & " " & vbCrLf _
                + Trim(HEAD0(3).textdata0) & "    " & vbCrLf _
                + Trim(HEAD0(4).textdata0) & "   " + vbCrLf _
                + Trim(HEAD0(5).textdata0) & "   " + vbCrLf _
                + Trim(HEAD0(6).textdata0) & " "
            ' Emailanytag 1 sends message1 with the letterhead only; any other value adds the
            ' serial and the unlock-code line made of version, serial character 3, ToCust, mtgno
            ' and fromnum.
            If Emailanytag = 1 Then
                EmailForm.Message = message1 & vbCrLf & vbCrLf & EmailForm.Message
            Else
                EmailForm.Message = message1 & vbCrLf + " Serial No. = " + Utilfile0.serialNum0 + vbCrLf + " Unlock Code = V" + ver + Mid(Utilfile0.serialNum0, 3, 1) + "-" + ToCust + "-" + mtgno + "-" + fromnum + " : " & vbCrLf & EmailForm.Message & vbCrLf + " "
            End If
        End If
        '*****************************************
        If emailordertag > 0 Or Emailanytag = 0 Or emailchanged = 1 Then
            ' For orders, unlock mails or a retry, a host or address shorter than two characters
            ' is replaced by built-in fallback mail settings; they change pinSetup0 in memory
            ' only, as nothing here saves it.
            If Len(Trim(pinSetup0.EmailSMTP0)) < 2 Or Len(Trim(pinSetup0.EmailAdd0)) < 2 Then
                pinSetup0.EmailSMTP0 = "mail.vendor.example"
                EmailForm.Host = "mail.vendor.example"
                EmailForm.From = "BWS<sales@vendor.example>"
                pinSetup0.smtpUser0 = "sales@vendor.example"
                pinSetup0.smtpPassword0 = "YOUR_SMTP_PASSWORD"
                pinSetup0.SSL0 = "1"
                pinSetup0.port0 = "587"
                EmailForm.HideTopPanel.Visible = False
                pinSetup0.useOutlook0 = "0"
            End If
        End If

nexts:
        EmailForm.HTMLMessage = " "
        ' With useOutlook0 0 the dialog lets the user edit the mail; Cancel or Ignore hides the
        ' send panel, drops the attachments and returns.
        If Val(pinSetup0.useOutlook0) = 0 Then
            Form1.WebPanel.Visible = False
            Form1.WebBut.Top = 3
            Form1.SendPanel.Visible = True
            Form1.Label27.Text = "Sending Mail, Please Wait....."
            EmailForm.ShowDialog()
            If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                Form1.SendPanel.Visible = False
                EmailForm.Attachments = Nothing
                Exit Sub
            End If
            Dim fmname As String = ""
            Dim toname As String = ""
            ' The To box is split at its first comma: "a,b,c" gives toname "a" and fmname "b, c",
            ' passed as a second recipient list. A comma at position 0, or none, leaves the whole
            ' text as toname.
            I = EmailForm.ToTxt.Text.IndexOf(",")
            If I > 0 Then
                toname = EmailForm.ToTxt.Text.Substring(0, I)
                fmname = (Trim(EmailForm.ToTxt.Text.Substring(I + 1)))
                fmname = Replace(fmname, ",", ", ")
            Else
                toname = EmailForm.ToTxt.Text
            End If

            Dim message As String = ""
            ' Each carriage return in the edited body becomes " <BR> " for the HTML body; line
            ' feeds stay as they are.
            Rub = Trim(EmailForm.MessageTxt.Text)
            Dim l As Integer = Len(Rub)
            For I = 1 To l
                If Mid(Rub, I, 1) = vbCr Then
                    message = message & " <BR> "
                Else
                    message = message & Mid(Rub, I, 1)
                End If
            Next

            MsgBox(EmailForm.FromTxt.Text)
            ' A blank HTMLMessage becomes the closing tag, so the body starts with <html> and ends
            ' with </html>.
            If Trim(EmailForm.HTMLMessage) = "" Then EmailForm.HTMLMessage = " </html>"
            ' A nonzero result from SendSMTPEmail is handled as a failed send. In order or unlock
            ' mode the host and From are cleared and emailchanged set, so the jump to HERE12
            ' rebuilds the mail with the fallback settings; other mail goes back to the dialog
            ' unchanged.
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), "<html>" & message & EmailForm.HTMLMessage, EmailForm.FromTxt.Text, toname, fmname, EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> 0 Then
                If emailordertag > 0 Or Emailanytag = 0 Then
                    MsgBox("Email did not Send! " & vbCr & "Please try to RE-SEND," & vbCr & "If send fails 3 times check Internet is working." & vbCr & "Also Try Pressing the DEFAULT or OUTLOOK button on email window", MsgBoxStyle.Information, "EMAIL ERROR TRY AGAIN")
                    pinSetup0.EmailSMTP0 = ""
                    EmailForm.From = ""
                    emailchanged = 1
                    GoTo HERE12
                Else
                    MsgBox("ERROR in sending mail please check " & Rub & " settings" & vbCr & "Also Try Pressing the DEFAULT or OUTLOOK button on email window", MsgBoxStyle.Critical, "EMAIL ERROR")
                    GoTo nexts
                End If
            End If
            '/////////////////////////////////////////
            'sends a copy of the email to user selection
            If EmailForm.copyCk.Checked = True Then
                ' With copyCk checked, the same body goes to the From address with a subject
                ' starting "(COPY) To:" and the first recipient.
                System.Windows.Forms.Application.DoEvents()

                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), "<html>" & message & EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " & Labelstring & toname & " / " & EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> 0 Then
                    MsgBox("ERROR in sending email '** COPY **' please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
                End If
            End If
        Else
            ' Outlook path: the body is EmailForm.Message as built above, not text edited in a
            ' dialog, converted the same way and handed over with its To and Subject.
            Dim message As String = ""
            Rub = Trim(EmailForm.Message)
            Dim l As Integer = Len(Rub)
            For I = 1 To l
                If Mid(Rub, I, 1) = vbCr Then
                    message = message & " <BR> "
                Else
                    message = message & Mid(Rub, I, 1)
                End If
            Next
            If EmailForm.SendOutlookEmail("<html>" & Trim(message) & "<BR>", EmailForm.To, EmailForm.Subject, EmailForm.Attachments) <> EmailForm.EmailModError.None Then
                MsgBox("Outlook could not take the Email", MsgBoxStyle.Critical, "EMAIL ERROR")
            End If
        End If
        '/////////////////////////////////////////
        Form1.SendPanel.Visible = False
        ' The attachments are dropped after each completed send so the next mail starts without
        ' them.
        EmailForm.Attachments = Nothing
    End Sub

    ''' <summary>
    ''' Draws rub with the shared PFont settings and PForeColor at x, y plus alinex and aliney. With
    ''' leftalign False the measured width is subtracted, so x is the right edge: text 40 units wide
    ''' at x 500 starts at 460. Errors show the font name and continue with the next statement.
    ''' </summary>
    Public Sub PrintText(ByRef PrintArgs As System.Drawing.Printing.PrintPageEventArgs, ByRef rub As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal leftalign As Boolean = True)
        ' myfont starts as Regular (0), and each set flag adds its style with Or.
        Dim myfont As FontStyle
        On Error GoTo l0
        If PFontBold = True Then
            myfont = FontStyle.Bold
        End If
        If PFontItalic = True Then
            myfont = FontStyle.Italic Or myfont
        End If
        If PFontUnderline = True Then
            myfont = FontStyle.Underline Or myfont
        End If
        If PFontSize = 0 Then PFontSize = 8 'mailform has no letterhead to load font size
        Dim thisFont As New Font(PFontName, PFontSize, myfont)
        Dim myBrush As New SolidBrush(PForeColor)
        If leftalign = True Then
            PrintArgs.Graphics.DrawString(rub, thisFont, myBrush, x + alinex, y + aliney)
        Else
            If TypeOf PrintArgs Is System.Drawing.Printing.PrintPageEventArgs Then
                PrintArgs.Graphics.DrawString(rub, thisFont, myBrush, x + alinex - PrintArgs.Graphics.MeasureString(rub, thisFont).Width, y + aliney)
            Else
                Dim ctrl As New System.Windows.Forms.Control
                PrintArgs.Graphics.DrawString(rub, thisFont, myBrush, x + alinex - ctrl.CreateGraphics.MeasureString(rub, thisFont).Width, y + aliney)
            End If

        End If
        Exit Sub
l0:
        MsgBox("An error printing text happened, It may be a font is missing - " & PFontName)
        Resume Next
    End Sub

    ''' <summary>
    ''' PrintArgs is late-bound, so any object with a Graphics property works; a picture box without
    ''' an image draws nothing.
    ''' </summary>
    Public Sub PrintPicture(ByRef PrintArgs As Object, ByRef picSource As System.Windows.Forms.PictureBox, ByVal pLeft As Integer, ByVal pTop As Integer, ByVal pWidth As Integer, ByVal pHeight As Integer)
        If picSource.Image IsNot Nothing Then PrintArgs.Graphics.DrawImage(picSource.Image, pLeft + alinex, pTop + aliney, pWidth, pHeight)
    End Sub
    'color function
    Public Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As Color
        ' Returns a Color rather than an Integer; each component is converted to Byte, so a value
        ' outside 0 to 255 raises an overflow error.
        Return Color.FromArgb(CType(redn, Byte), CType(greenn, Byte), CType(bluen, Byte))
    End Function

    ''' <summary>
    ''' Draws a one-pixel border inside sender's display rectangle, which is read late-bound. Width
    ''' and height are cut by one because DrawRectangle covers one pixel more than the rectangle
    ''' size, so the right and bottom lines would otherwise fall outside the visible area.
    ''' </summary>
    Public Sub panborder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Dim p As New Pen(RGB(redn, Greenn, Bluen))
        Dim r As Rectangle = sender.DisplayRectangle
        r.Height = r.Height - 1
        r.Width = r.Width - 1
        e.Graphics.DrawRectangle(p, r)

    End Sub

    ' load printer
    Public Sub LoadPrinter()
        ' Only checks and warns: with no installed printer it says so and returns, and with a
        ' default paper size other than A4 it advises changing it in the Windows printer settings;
        ' nothing is changed. Any error shows the A4 message instead.
        On Error GoTo l0
        ' *********** set letters to A4
        Dim t As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count()
        If t = 0 Then
            MsgBox("There are no Printers installed. The Program may not work properly without a Printer installed.", MsgBoxStyle.SystemModal, "No Printer installed")
            Exit Sub
        End If
        Dim ps As System.Drawing.Printing.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        If ps.DefaultPageSettings.PaperSize.Kind <> System.Drawing.Printing.PaperKind.A4 Then MsgBox(("Printer Paper Size is set to '" & UCase(ps.DefaultPageSettings.PaperSize.Kind.ToString()) & "' and should be set to ' A4 ' size for GarroNex." & vbCr & " It is recommended that you fix this setting in the Windows Printer Settings before you continue."), MsgBoxStyle.SystemModal, "Paper Size set incorrectly")
        Exit Sub
l0:
        MsgBox("Printer Paper Size can not be set!  Please Check if printer is set to A4 ", MsgBoxStyle.SystemModal, "Printer")
    End Sub

    ''' <summary>
    ''' Sends keystr to list once, waits about half a second while keeping the interface responsive,
    ''' then repeats the key until keyrept becomes 0. Nothing in this method clears keyrept after
    ''' setting it to 1, so the loops end only when code run during DoEvents sets it to 0.
    ''' </summary>
    Public Sub keyRepeat(ByVal keystr As String, ByRef list As ListView)
        Dim delay As Integer
        keyrept = 1
        list.Focus()
        My.Computer.Keyboard.SendKeys(keystr, True) 'first time
        Dim sw As New Stopwatch
        sw.Start()
        ' Elapsed.Milliseconds is only the millisecond part of the elapsed time; it reaches 500
        ' within the first second, so this waits about 500 ms, and keyrept set to 0 in that time
        ' ends after the single key.
        While (sw.Elapsed.Milliseconds < 500)
            Application.DoEvents() '<=== moving the GUI from being frozen.
            If keyrept = 0 Then
                Exit Sub
            End If
        End While
        sw.Reset()
        Application.DoEvents()
        While keyrept <> 0
            My.Computer.Keyboard.SendKeys(keystr, True)
            ' An empty counting loop slows the repeat rate; how long it takes depends on the
            ' processor.
            For delay = 1 To 20000000
            Next delay
            Application.DoEvents()
            list.Focus()
        End While

    End Sub
End Module
