Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsSOLVARA

    ''' <summary>
    ''' XmlSerializer writes each public read/write property as a child element named exactly after
    ''' the property, in declaration order. Renaming or reordering a member therefore changes the
    ''' XML the service receives. The namespace in XmlTypeAttribute must match the service's; if it
    ''' does not, the child elements are skipped as unknown and every member keeps its default.
    ''' SerializableAttribute also makes the private fields, by name, the content of binary
    ''' serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class Terminal

        ''' <summary>
        ''' Strings and arrays start as Nothing and numbers start at zero. An element missing from
        ''' the reply leaves its member at that default, so for the numeric members an absent value
        ''' cannot be told from a real zero.
        ''' </summary>
        Private exmField As String

        ''' <summary>
        ''' dat is a String, so an empty dat element in the reply yields an empty String, while a
        ''' missing one leaves Nothing. Code that tests only for Nothing treats the two cases
        ''' differently; String.IsNullOrEmpty covers both when either should count as no value.
        ''' </summary>
        Private datField As String

        Private repField As String

        Private tvcField As String

        Private hlpField As String

        Private totField As String

        Private pdfField As String

        Private hubField As String

        Private cmyField As String

        Private sysField As String

        Private webField As String

        Private navField As String

        ''' <summary>
        ''' pwd is held and written exactly as given, as the text content of a pwd element, and
        ''' nothing in this class encodes or checks it. Community, orginfo and grpinfo each declare
        ''' their own pwd of the same type, and nothing here copies one into another.
        ''' </summary>
        Private pwdField As String

        Private excField As String

        ''' <summary>
        ''' exr and the other Double ex* members are Single in orginfo, and exx is Single in
        ''' grpinfo. Assigning from here into those classes narrows the value to about 7 significant
        ''' digits, so 1234567.89 arrives as 1234568.
        ''' </summary>
        Private exrField As Double

        Private extField As String

        ''' <summary>
        ''' The Double members are written and read with culture-invariant XML number formatting.
        ''' 1234.5 therefore always appears as 1234.5, even on a machine whose culture writes
        ''' 1234,5. A reply that sends 1234,5 fails to parse, and deserialization throws instead of
        ''' yielding a value.
        ''' </summary>
        Private exoField As Double

        Private exyField As Double

        ''' <summary>
        ''' Of the Double ex members, only exr, exo and exy have Single counterparts in orginfo, and
        ''' only exx has one in grpinfo. exz, exw, exv and exu have no counterpart in those classes,
        ''' so copying between these classes never narrows them.
        ''' </summary>
        Private exzField As Double

        ''' <summary>
        ''' Copying grpinfo.exx, a Single, back into this Double widens exactly but keeps the
        ''' Single's rounding. A Single holding 0.1 arrives here as about 0.10000000149, not 0.1.
        ''' </summary>
        Private exxField As Double

        Private exwField As Double

        Private exvField As Double

        ''' <summary>
        ''' NaN and both infinities pass through every Double member here unchecked. The XML writer
        ''' emits them as NaN, INF and -INF, text that any reader of the produced XML has to be
        ''' prepared for.
        ''' </summary>
        Private exuField As Double

        ''' <summary>
        ''' uv is one Single array here, while orginfo keeps nine separate Single fields, uv1 to
        ''' uv9. Nothing in these classes maps one form onto the other or limits the array to nine
        ''' items.
        ''' </summary>
        Private uvField() As Single

        ''' <summary>
        ''' lid is Long, so identifiers beyond the Int32 range round-trip intact here, unlike the
        ''' Integer members. Copying it into an Integer overflows above 2147483647.
        ''' </summary>
        Private lidField As Long

        ''' <summary>
        ''' org, grp, ven and lid have the same names and types as four of the parameters of
        ''' Service1.cashTransferLog, so their values can be passed straight through. Nothing in the
        ''' proxy checks that the four values belong together before sending them.
        ''' </summary>
        Private orgField As String

        Private grpField As String

        Private venField As String

        ''' <summary>
        ''' typ is free text, and no set of allowed values is enforced anywhere in these classes.
        ''' Comparing it against a fixed code is an exact, case-sensitive String comparison under
        ''' Visual Basic's default binary compare, so unexpected values have to be handled by the
        ''' caller.
        ''' </summary>
        Private typField As String

        ''' <summary>
        ''' bal and csh are Double and cannot hold most decimal fractions exactly; 0.1 + 0.2 gives
        ''' 0.30000000000000004. Round when totalling or comparing them. Tracks.bal is a String, so
        ''' moving a value between the two needs explicit parsing.
        ''' </summary>
        Private balField As Double

        ''' <summary>
        ''' Converting csh or bal to Decimal with CDec rounds to 15 significant digits, which
        ''' removes the binary noise of a Double sum. CDec(0.1 + 0.2) is exactly 0.3, while the
        ''' Double sum itself is not. Arithmetic carried on in Decimal after that conversion stays
        ''' exact for ordinary decimal amounts.
        ''' </summary>
        Private cshField As Double

        Private accField As String

        ''' <summary>
        ''' pin and acc are Strings, so leading zeros survive a round trip. 0042 stays 0042, whereas
        ''' an Integer member would read it as 42 and write it back as 42.
        ''' </summary>
        Private pinField As String

        Private jobField As String

        ''' <summary>
        ''' job, tx1 and tx2 also appear as Strings, in the same relative order, in Tracks, veninfo
        ''' and Venue. Copying between those classes is plain assignment with no conversion.
        ''' </summary>
        Private tx1Field As String

        Private tx2Field As String

        ''' <summary>
        ''' flg accepts any Integer. A value outside -2147483648 to 2147483647 in the XML makes
        ''' deserialization throw.
        ''' </summary>
        Private flgField As Integer

        ''' <summary>
        ''' The accessors only store and return a value. No property in these classes trims,
        ''' validates or range-checks, so Nothing, empty text, negative numbers and NaN all pass
        ''' through unchanged.
        ''' </summary>
        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        ''' <summary>
        ''' The property names, not the backing field names, decide the XML element names. Renaming
        ''' datField alters only binary serialization output, while renaming dat alters the element
        ''' name in every XML document this class reads or writes.
        ''' </summary>
        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property rep() As String
            Get
                Return Me.repField
            End Get
            Set
                Me.repField = value
            End Set
        End Property

        Public Property tvc() As String
            Get
                Return Me.tvcField
            End Get
            Set
                Me.tvcField = value
            End Set
        End Property

        Public Property hlp() As String
            Get
                Return Me.hlpField
            End Get
            Set
                Me.hlpField = value
            End Set
        End Property

        Public Property tot() As String
            Get
                Return Me.totField
            End Get
            Set
                Me.totField = value
            End Set
        End Property

        Public Property pdf() As String
            Get
                Return Me.pdfField
            End Get
            Set
                Me.pdfField = value
            End Set
        End Property

        Public Property hub() As String
            Get
                Return Me.hubField
            End Get
            Set
                Me.hubField = value
            End Set
        End Property

        Public Property cmy() As String
            Get
                Return Me.cmyField
            End Get
            Set
                Me.cmyField = value
            End Set
        End Property

        Public Property sys() As String
            Get
                Return Me.sysField
            End Get
            Set
                Me.sysField = value
            End Set
        End Property

        Public Property web() As String
            Get
                Return Me.webField
            End Get
            Set
                Me.webField = value
            End Set
        End Property

        Public Property nav() As String
            Get
                Return Me.navField
            End Get
            Set
                Me.navField = value
            End Set
        End Property

        Public Property pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                Me.pwdField = value
            End Set
        End Property

        Public Property exc() As String
            Get
                Return Me.excField
            End Get
            Set
                Me.excField = value
            End Set
        End Property

        Public Property exr() As Double
            Get
                Return Me.exrField
            End Get
            Set
                Me.exrField = value
            End Set
        End Property

        Public Property ext() As String
            Get
                Return Me.extField
            End Get
            Set
                Me.extField = value
            End Set
        End Property

        Public Property exo() As Double
            Get
                Return Me.exoField
            End Get
            Set
                Me.exoField = value
            End Set
        End Property

        Public Property exy() As Double
            Get
                Return Me.exyField
            End Get
            Set
                Me.exyField = value
            End Set
        End Property

        Public Property exz() As Double
            Get
                Return Me.exzField
            End Get
            Set
                Me.exzField = value
            End Set
        End Property

        Public Property exx() As Double
            Get
                Return Me.exxField
            End Get
            Set
                Me.exxField = value
            End Set
        End Property

        Public Property exw() As Double
            Get
                Return Me.exwField
            End Get
            Set
                Me.exwField = value
            End Set
        End Property

        Public Property exv() As Double
            Get
                Return Me.exvField
            End Get
            Set
                Me.exvField = value
            End Set
        End Property

        Public Property exu() As Double
            Get
                Return Me.exuField
            End Get
            Set
                Me.exuField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array itself, not a copy. Changing an element through it
        ''' changes this Terminal; to replace the contents, assign a new array.
        ''' </summary>
        Public Property uv() As Single()
            Get
                Return Me.uvField
            End Get
            Set
                ' The setter stores the caller's array reference itself. Changes the caller later
                ' makes to that array therefore show up in this Terminal as well; assigning a
                ' copy, for example from Clone, keeps the two apart.
                Me.uvField = value
            End Set
        End Property

        ''' <summary>
        ''' lid is written as xsd:long text. GetBalance, AdjustAccount, cashTransferLog,
        ''' SendMessage, GetTransferlog, GetTransactions, GetDateSummary and GetDayReport take a
        ''' Long lid, so this value passes to them without conversion. GetTracks is the exception:
        ''' it takes its lid as a String.
        ''' </summary>
        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property

        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property

        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property

        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property

        Public Property typ() As String
            Get
                Return Me.typField
            End Get
            Set
                Me.typField = value
            End Set
        End Property

        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property

        Public Property csh() As Double
            Get
                Return Me.cshField
            End Get
            Set
                Me.cshField = value
            End Set
        End Property

        Public Property acc() As String
            Get
                Return Me.accField
            End Get
            Set
                Me.accField = value
            End Set
        End Property

        Public Property pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property

        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property

        Public Property tx1() As String
            Get
                Return Me.tx1Field
            End Get
            Set
                Me.tx1Field = value
            End Set
        End Property

        Public Property tx2() As String
            Get
                Return Me.tx2Field
            End Get
            Set
                Me.tx2Field = value
            End Set
        End Property

        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' All members except crc and mtp are Strings that this class stores verbatim. Any structure
    ''' inside them is left to the caller to parse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class Tote

        Private exmField As String

        ''' <summary>
        ''' tid is a single String here and in Runners, raceinfo, FilePath, tracksinfo,
        ''' transactioninfo and tidinfo. DayReport.tid, however, is an array of tidinfo, so the same
        ''' element name carries one value under one parent and a list under another.
        ''' </summary>
        Private tidField As String

        Private crcField As Integer

        ''' <summary>
        ''' crc and mtp have the same names and Integer type in tracksinfo, so values copy across
        ''' directly. Nothing here checks that a Tote and a tracksinfo being compared carry the same
        ''' tid.
        ''' </summary>
        Private mtpField As Integer

        ''' <summary>
        ''' win, plc, shw, qui, exa, dbl and ptd are all Strings, so any numbers inside them stay as
        ''' text. Converting them, for example with Double.Parse, needs an explicit culture, because
        ''' otherwise the current culture decides which character is the decimal separator.
        ''' </summary>
        Private winField As String

        Private plcField As String

        Private shwField As String

        Private quiField As String

        Private exaField As String

        Private dblField As String

        Private ptdField As String

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property

        ''' <summary>
        ''' crc and mtp are Integer. A missing element leaves them at 0. A non-numeric or
        ''' out-of-range value, such as 2147483648, makes the whole deserialization throw instead of
        ''' failing this member alone.
        ''' </summary>
        Public Property crc() As Integer
            Get
                Return Me.crcField
            End Get
            Set
                Me.crcField = value
            End Set
        End Property

        Public Property mtp() As Integer
            Get
                Return Me.mtpField
            End Get
            Set
                Me.mtpField = value
            End Set
        End Property

        Public Property win() As String
            Get
                Return Me.winField
            End Get
            Set
                Me.winField = value
            End Set
        End Property

        Public Property plc() As String
            Get
                Return Me.plcField
            End Get
            Set
                Me.plcField = value
            End Set
        End Property

        Public Property shw() As String
            Get
                Return Me.shwField
            End Get
            Set
                Me.shwField = value
            End Set
        End Property

        Public Property qui() As String
            Get
                Return Me.quiField
            End Get
            Set
                Me.quiField = value
            End Set
        End Property

        Public Property exa() As String
            Get
                Return Me.exaField
            End Get
            Set
                Me.exaField = value
            End Set
        End Property

        Public Property dbl() As String
            Get
                Return Me.dblField
            End Get
            Set
                Me.dblField = value
            End Set
        End Property

        Public Property ptd() As String
            Get
                Return Me.ptdField
            End Get
            Set
                Me.ptdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' racrunnersinfo has the same five members as runnersinfo but is a separate XML type. An
    ''' instance of one cannot go into the other's array. Array items are written as elements named
    ''' after the item type, so swapping the types changes the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class racrunnersinfo

        Private stlField As Integer

        ''' <summary>
        ''' stl and pst default to 0 when their elements are missing. Sorting runners with
        ''' pst.CompareTo therefore places such runners first: pst values 3, 0 from a missing
        ''' element, and 1 sort as 0, 1, 3.
        ''' </summary>
        Private pstField As Integer

        Private namField As String

        ''' <summary>
        ''' img is stored as text only. Nothing in this class loads, resolves or checks it, so a
        ''' value that names nothing usable is noticed only by whatever code later uses it.
        ''' </summary>
        Private imgField As String

        Private jkyField As String

        Public Property stl() As Integer
            Get
                Return Me.stlField
            End Get
            Set
                Me.stlField = value
            End Set
        End Property

        Public Property pst() As Integer
            Get
                Return Me.pstField
            End Get
            Set
                Me.pstField = value
            End Set
        End Property

        Public Property nam() As String
            Get
                Return Me.namField
            End Get
            Set
                Me.namField = value
            End Set
        End Property

        Public Property img() As String
            Get
                Return Me.imgField
            End Get
            Set
                Me.imgField = value
            End Set
        End Property

        Public Property jky() As String
            Get
                Return Me.jkyField
            End Get
            Set
                Me.jkyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' nrn is a separate Integer that nothing here keeps equal to run.Length, because each is read
    ''' from its own element. Bound loops over the runners by the array, not by nrn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class Runners

        Private exmField As String

        Private tidField As String

        ''' <summary>
        ''' rac is a single Integer here, as in raceinfo, FilePath and transactioninfo. Races.rac,
        ''' by contrast, is an array of raceinfo, so the element name rac holds a number in one
        ''' reply and a list in another.
        ''' </summary>
        Private racField As Integer

        Private nrnField As Integer

        Private runField() As racrunnersinfo

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property

        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property

        Public Property nrn() As Integer
            Get
                Return Me.nrnField
            End Get
            Set
                Me.nrnField = value
            End Set
        End Property

        ''' <summary>
        ''' run is Nothing, not an empty array, when the reply has no run element, so check for
        ''' Nothing before reading Length. An empty array is written as an empty run element, and
        ''' Nothing omits the element entirely.
        ''' </summary>
        Public Property run() As racrunnersinfo()
            Get
                ' The getter hands out the stored array itself. Sorting it in place, for example
                ' with Array.Sort, therefore reorders the runners held by this Runners object too.
                Return Me.runField
            End Get
            Set
                Me.runField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' runnersinfo is the item type of raceinfo.ent and is separate from racrunnersinfo despite the
    ''' identical members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class runnersinfo

        Private stlField As Integer

        Private pstField As Integer

        Private namField As String

        Private imgField As String

        Private jkyField As String

        Public Property stl() As Integer
            Get
                Return Me.stlField
            End Get
            Set
                Me.stlField = value
            End Set
        End Property

        Public Property pst() As Integer
            Get
                Return Me.pstField
            End Get
            Set
                Me.pstField = value
            End Set
        End Property

        Public Property nam() As String
            Get
                Return Me.namField
            End Get
            Set
                Me.namField = value
            End Set
        End Property

        Public Property img() As String
            Get
                Return Me.imgField
            End Get
            Set
                Me.imgField = value
            End Set
        End Property

        Public Property jky() As String
            Get
                Return Me.jkyField
            End Get
            Set
                Me.jkyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' raceinfo is one entry of Races.rac. dat and ptm are Strings, so no date or time parsing or
    ''' format check happens here. run here is a single String, unrelated to the racrunnersinfo
    ''' array of the same name in Runners.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class raceinfo

        Private tidField As String

        Private trkField As String

        Private datField As String

        Private sigField As String

        Private racField As Integer

        Private ptmField As String

        ''' <summary>
        ''' mxr and rof are Integers, each read from its own element. A missing element leaves 0,
        ''' and a value such as 1.5 or an empty element makes deserialization of the whole reply
        ''' throw, not just this entry.
        ''' </summary>
        Private mxrField As Integer

        Private runField As String

        ''' <summary>
        ''' scr, pls, pll, pmu, pmb and lgs are kept as raw text. Any list or number inside them has
        ''' to be parsed by the caller, and a parse failure there leaves the rest of this object
        ''' untouched.
        ''' </summary>
        Private scrField As String

        Private plsField As String

        Private pllField As String

        Private pmuField As String

        Private pmbField As String

        Private lgsField As String

        Private rofField As Integer

        ''' <summary>
        ''' odd is a String both here and in tracksinfo, so copying between them needs no conversion
        ''' and keeps the text exactly, including any formatting characters.
        ''' </summary>
        Private oddField As String

        Private nrnField As Integer

        ''' <summary>
        ''' Each ent item is written as a runnersinfo element inside an ent wrapper. nrn sits beside
        ''' the array and is not checked against ent.Length; ent is Nothing when the element is
        ''' absent.
        ''' </summary>
        Private entField() As runnersinfo

        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property

        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property

        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property sig() As String
            Get
                Return Me.sigField
            End Get
            Set
                Me.sigField = value
            End Set
        End Property

        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property

        Public Property ptm() As String
            Get
                Return Me.ptmField
            End Get
            Set
                Me.ptmField = value
            End Set
        End Property

        Public Property mxr() As Integer
            Get
                Return Me.mxrField
            End Get
            Set
                Me.mxrField = value
            End Set
        End Property

        Public Property run() As String
            Get
                Return Me.runField
            End Get
            Set
                Me.runField = value
            End Set
        End Property

        Public Property scr() As String
            Get
                Return Me.scrField
            End Get
            Set
                Me.scrField = value
            End Set
        End Property

        Public Property pls() As String
            Get
                Return Me.plsField
            End Get
            Set
                Me.plsField = value
            End Set
        End Property

        Public Property pll() As String
            Get
                Return Me.pllField
            End Get
            Set
                Me.pllField = value
            End Set
        End Property

        Public Property pmu() As String
            Get
                Return Me.pmuField
            End Get
            Set
                Me.pmuField = value
            End Set
        End Property

        Public Property pmb() As String
            Get
                Return Me.pmbField
            End Get
            Set
                Me.pmbField = value
            End Set
        End Property

        Public Property lgs() As String
            Get
                Return Me.lgsField
            End Get
            Set
                Me.lgsField = value
            End Set
        End Property

        Public Property rof() As Integer
            Get
                Return Me.rofField
            End Get
            Set
                Me.rofField = value
            End Set
        End Property

        Public Property odd() As String
            Get
                Return Me.oddField
            End Get
            Set
                Me.oddField = value
            End Set
        End Property

        Public Property nrn() As Integer
            Get
                Return Me.nrnField
            End Get
            Set
                Me.nrnField = value
            End Set
        End Property

        Public Property ent() As runnersinfo()
            Get
                Return Me.entField
            End Get
            Set
                Me.entField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' nrs is read independently of rac, and nothing keeps it equal to rac.Length. rac is Nothing
    ''' when the reply carries no rac element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class Races

        Private exmField As String

        Private nrsField As Integer

        ''' <summary>
        ''' Each rac item must arrive as an element named raceinfo inside the rac wrapper. Items
        ''' under any other name are skipped as unknown elements, so the array can come back shorter
        ''' than the list in the reply without any error being raised.
        ''' </summary>
        Private racField() As raceinfo

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property nrs() As Integer
            Get
                Return Me.nrsField
            End Get
            Set
                Me.nrsField = value
            End Set
        End Property

        Public Property rac() As raceinfo()
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' runInfo is the smallest runner record, holding only pst and nam. It is the item type of
    ''' FilePath.rn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class runInfo

        ''' <summary>
        ''' runInfo has only pst and nam, so copying a racrunnersinfo or runnersinfo into it drops
        ''' stl, img and jky. Nothing in these classes performs such a copy.
        ''' </summary>
        Private pstField As Integer

        Private namField As String

        Public Property pst() As Integer
            Get
                Return Me.pstField
            End Get
            Set
                Me.pstField = value
            End Set
        End Property

        Public Property nam() As String
            Get
                Return Me.namField
            End Get
            Set
                Me.namField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' yer, dat and pth are plain Strings, so no date or path format is enforced here. rn is
    ''' Nothing when the reply has no rn element, and its items are written as runInfo elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class FilePath

        Private exmField As String

        ''' <summary>
        ''' trk, nat, tid, dat, sig and spt here share their names and String type with tracksinfo
        ''' members. A tracksinfo entry can therefore fill these members by plain assignment.
        ''' </summary>
        Private trkField As String

        Private natField As String

        Private tidField As String

        Private tcdField As String

        Private datField As String

        Private yerField As String

        Private sigField As String

        Private sptField As String

        ''' <summary>
        ''' FilePath carries its own rac, pst and nam beside the rn array of runInfo items, which
        ''' have pst and nam members of their own. Nothing keeps this single pst and nam pair equal
        ''' to any item of rn.
        ''' </summary>
        Private racField As Integer

        Private pstField As Integer

        Private namField As String

        ''' <summary>
        ''' pth and src are separate Strings. Nothing here joins them or checks their content, so
        ''' any combination of the two is left to the caller.
        ''' </summary>
        Private pthField As String

        Private srcField As String

        Private rnField() As runInfo

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property

        Public Property nat() As String
            Get
                Return Me.natField
            End Get
            Set
                Me.natField = value
            End Set
        End Property

        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property

        Public Property tcd() As String
            Get
                Return Me.tcdField
            End Get
            Set
                Me.tcdField = value
            End Set
        End Property

        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property yer() As String
            Get
                Return Me.yerField
            End Get
            Set
                Me.yerField = value
            End Set
        End Property

        Public Property sig() As String
            Get
                Return Me.sigField
            End Get
            Set
                Me.sigField = value
            End Set
        End Property

        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property

        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property

        Public Property pst() As Integer
            Get
                Return Me.pstField
            End Get
            Set
                Me.pstField = value
            End Set
        End Property

        Public Property nam() As String
            Get
                Return Me.namField
            End Get
            Set
                Me.namField = value
            End Set
        End Property

        Public Property pth() As String
            Get
                Return Me.pthField
            End Get
            Set
                Me.pthField = value
            End Set
        End Property

        Public Property src() As String
            Get
                Return Me.srcField
            End Get
            Set
                Me.srcField = value
            End Set
        End Property

        Public Property rn() As runInfo()
            Get
                Return Me.rnField
            End Get
            Set
                Me.rnField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' tracksinfo is the item type of Tracks.trk. Every numeric member is Integer and reads as 0
    ''' when its element is missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class tracksinfo

        ''' <summary>
        ''' tdx, like every Integer in tracksinfo, is parsed while the whole Tracks reply is read.
        ''' Text such as 7.0 or an empty element in any entry makes the whole call fail rather than
        ''' dropping that one entry.
        ''' </summary>
        Private tdxField As Integer

        Private tidField As String

        Private datField As String

        Private sigField As String

        Private trkField As String

        Private natField As String

        Private sptField As String

        ''' <summary>
        ''' nrs has the same name and type as Races.nrs, but nothing here relates a tracksinfo entry
        ''' to a Races reply.
        ''' </summary>
        Private nrsField As Integer

        ''' <summary>
        ''' rcs, rce, crc, mtp, stp and dun are independent Integers. No relation or ordering among
        ''' them is checked, so any combination of values in the reply is kept as sent.
        ''' </summary>
        Private rcsField As Integer

        Private rceField As Integer

        Private crcField As Integer

        Private mtpField As Integer

        Private stpField As Integer

        Private dunField As Integer

        Private oddField As String

        Public Property tdx() As Integer
            Get
                Return Me.tdxField
            End Get
            Set
                Me.tdxField = value
            End Set
        End Property

        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property

        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property sig() As String
            Get
                Return Me.sigField
            End Get
            Set
                Me.sigField = value
            End Set
        End Property

        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property

        Public Property nat() As String
            Get
                Return Me.natField
            End Get
            Set
                Me.natField = value
            End Set
        End Property

        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property

        Public Property nrs() As Integer
            Get
                Return Me.nrsField
            End Get
            Set
                Me.nrsField = value
            End Set
        End Property

        Public Property rcs() As Integer
            Get
                Return Me.rcsField
            End Get
            Set
                Me.rcsField = value
            End Set
        End Property

        Public Property rce() As Integer
            Get
                Return Me.rceField
            End Get
            Set
                Me.rceField = value
            End Set
        End Property

        Public Property crc() As Integer
            Get
                Return Me.crcField
            End Get
            Set
                Me.crcField = value
            End Set
        End Property

        Public Property mtp() As Integer
            Get
                Return Me.mtpField
            End Get
            Set
                Me.mtpField = value
            End Set
        End Property

        Public Property stp() As Integer
            Get
                Return Me.stpField
            End Get
            Set
                Me.stpField = value
            End Set
        End Property

        Public Property dun() As Integer
            Get
                Return Me.dunField
            End Get
            Set
                Me.dunField = value
            End Set
        End Property

        Public Property odd() As String
            Get
                Return Me.oddField
            End Get
            Set
                Me.oddField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' nts is not checked against trk.Length, and trk is Nothing when absent. bal in this class is
    ''' a String, unlike the Double bal in Terminal, veninfo and Venue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class Tracks

        Private exmField As String

        Private balField As String

        Private jobField As String

        Private tx1Field As String

        Private tx2Field As String

        Private ntsField As Integer

        ''' <summary>
        ''' trk is an array of tracksinfo here, while FilePath.trk, raceinfo.trk, tracksinfo.trk,
        ''' transactioninfo.trk and tidinfo.trk are Strings. The element name trk therefore holds a
        ''' list only inside Tracks.
        ''' </summary>
        Private trkField() As tracksinfo

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property bal() As String
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property

        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property

        Public Property tx1() As String
            Get
                Return Me.tx1Field
            End Get
            Set
                Me.tx1Field = value
            End Set
        End Property

        Public Property tx2() As String
            Get
                Return Me.tx2Field
            End Get
            Set
                Me.tx2Field = value
            End Set
        End Property

        Public Property nts() As Integer
            Get
                Return Me.ntsField
            End Get
            Set
                Me.ntsField = value
            End Set
        End Property

        Public Property trk() As tracksinfo()
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' AxsCtl has the same seven String members, with the same names and types, that open Terminal.
    ''' No conversion between the two classes is defined here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class AxsCtl

        ''' <summary>
        ''' Filling an AxsCtl from a Terminal takes seven plain assignments, exm through pdf,
        ''' because the names and types match. None of the remaining Terminal members has a
        ''' counterpart here.
        ''' </summary>
        Private exmField As String

        Private datField As String

        Private repField As String

        Private tvcField As String

        Private hlpField As String

        Private totField As String

        Private pdfField As String

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property rep() As String
            Get
                Return Me.repField
            End Get
            Set
                Me.repField = value
            End Set
        End Property

        Public Property tvc() As String
            Get
                Return Me.tvcField
            End Get
            Set
                Me.tvcField = value
            End Set
        End Property

        Public Property hlp() As String
            Get
                Return Me.hlpField
            End Get
            Set
                Me.hlpField = value
            End Set
        End Property

        Public Property tot() As String
            Get
                Return Me.totField
            End Get
            Set
                Me.totField = value
            End Set
        End Property

        Public Property pdf() As String
            Get
                Return Me.pdfField
            End Get
            Set
                Me.pdfField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' grpinfo is one entry of orginfo.grp and carries its own veninfo array. nvn is not checked
    ''' against ven.Length. exx is Single here but Double in Terminal, so values copied across
    ''' narrow to about 7 digits.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class grpinfo

        ''' <summary>
        ''' org, grp and pwd are the same three Strings, in the same order, as the first three
        ''' parameters of Service1.AddGroup. Nothing here links AddGroup's fourth parameter, a
        ''' Double, to any member of this class.
        ''' </summary>
        Private orgField As String

        Private grpField As String

        Private pwdField As String

        Private nvnField As Integer

        ''' <summary>
        ''' ven is an array of veninfo here, but a String in Terminal, veninfo, Venue, transferinfo,
        ''' transactioninfo and vensuminfo. The same element name therefore holds a list only under
        ''' grpinfo.
        ''' </summary>
        Private venField() As veninfo

        Private exxField As Single

        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property

        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property

        Public Property pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                Me.pwdField = value
            End Set
        End Property

        Public Property nvn() As Integer
            Get
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property

        Public Property ven() As veninfo()
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property

        Public Property exx() As Single
            Get
                Return Me.exxField
            End Get
            Set
                Me.exxField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' veninfo has the same members as Venue except exm. The two are distinct XML types, so neither
    ''' can be assigned to the other, and copying between them is member by member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class veninfo

        ''' <summary>
        ''' veninfo has no exm. A Venue filled from a veninfo therefore keeps exm as Nothing, and
        ''' that element is then left out when the Venue is sent to UpdateVenue or NewTerminal.
        ''' </summary>
        Private orgField As String

        Private grpField As String

        Private venField As String

        Private lidField As Long

        Private typField As String

        ''' <summary>
        ''' bal and csh are Double and have the same decimal rounding limits as the Terminal members
        ''' of the same names.
        ''' </summary>
        Private balField As Double

        Private cshField As Double

        Private accField As String

        Private pinField As String

        Private jobField As String

        Private tx1Field As String

        Private tx2Field As String

        ''' <summary>
        ''' flg is an Integer here and in Terminal, Venue and transactioninfo, so its value copies
        ''' between them without conversion or loss.
        ''' </summary>
        Private flgField As Integer

        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property

        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property

        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property

        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property

        Public Property typ() As String
            Get
                Return Me.typField
            End Get
            Set
                Me.typField = value
            End Set
        End Property

        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property

        Public Property csh() As Double
            Get
                Return Me.cshField
            End Get
            Set
                Me.cshField = value
            End Set
        End Property

        Public Property acc() As String
            Get
                Return Me.accField
            End Get
            Set
                Me.accField = value
            End Set
        End Property

        Public Property pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property

        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property

        Public Property tx1() As String
            Get
                Return Me.tx1Field
            End Get
            Set
                Me.tx1Field = value
            End Set
        End Property

        Public Property tx2() As String
            Get
                Return Me.tx2Field
            End Get
            Set
                Me.tx2Field = value
            End Set
        End Property

        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' exr, exo, exy and uv1 to uv9 are Single, which holds about 7 significant digits. The
    ''' matching Terminal members are Double, so copying a Double into one of these rounds it. For
    ''' example, 1234567.89 becomes 1234568, and 0.1 is stored as 0.100000001.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class orginfo

        Private orgField As String

        Private pwdField As String

        ''' <summary>
        ''' aut is a String with no counterpart in Terminal or Community. It is stored and written
        ''' as given.
        ''' </summary>
        Private autField As String

        Private excField As String

        ''' <summary>
        ''' A Single read from XML accepts the same text forms as a Double. A reply value with more
        ''' digits than a Single holds is therefore rounded silently rather than rejected:
        ''' 0.123456789 is kept as about 0.1234568.
        ''' </summary>
        Private exrField As Single

        Private extField As String

        Private exoField As Single

        Private exyField As Single

        ''' <summary>
        ''' Copying Terminal.uv into uv1 to uv9 needs guards. uv may be Nothing, and uv(8) exists
        ''' only when the array has at least nine items, so indexing a shorter array throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private uv1Field As Single

        Private uv2Field As Single

        Private uv3Field As Single

        Private uv4Field As Single

        Private uv5Field As Single

        Private uv6Field As Single

        Private uv7Field As Single

        Private uv8Field As Single

        Private uv9Field As Single

        ''' <summary>
        ''' ngp is a separate Integer that is not checked against grp.Length. grp is Nothing when
        ''' the reply has no grp element.
        ''' </summary>
        Private ngpField As Integer

        Private grpField() As grpinfo

        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property

        Public Property pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                Me.pwdField = value
            End Set
        End Property

        Public Property aut() As String
            Get
                Return Me.autField
            End Get
            Set
                Me.autField = value
            End Set
        End Property

        Public Property exc() As String
            Get
                Return Me.excField
            End Get
            Set
                Me.excField = value
            End Set
        End Property

        ''' <summary>
        ''' Because the property type is Single, assigning a Double needs CSng under Option Strict
        ''' On. A Double above about 3.4E+38 becomes infinity in that conversion rather than raising
        ''' an error.
        ''' </summary>
        Public Property exr() As Single
            Get
                Return Me.exrField
            End Get
            Set
                Me.exrField = value
            End Set
        End Property

        Public Property ext() As String
            Get
                Return Me.extField
            End Get
            Set
                Me.extField = value
            End Set
        End Property

        Public Property exo() As Single
            Get
                Return Me.exoField
            End Get
            Set
                Me.exoField = value
            End Set
        End Property

        Public Property exy() As Single
            Get
                Return Me.exyField
            End Get
            Set
                Me.exyField = value
            End Set
        End Property

        Public Property uv1() As Single
            Get
                Return Me.uv1Field
            End Get
            Set
                Me.uv1Field = value
            End Set
        End Property

        Public Property uv2() As Single
            Get
                Return Me.uv2Field
            End Get
            Set
                Me.uv2Field = value
            End Set
        End Property

        Public Property uv3() As Single
            Get
                Return Me.uv3Field
            End Get
            Set
                Me.uv3Field = value
            End Set
        End Property

        Public Property uv4() As Single
            Get
                Return Me.uv4Field
            End Get
            Set
                Me.uv4Field = value
            End Set
        End Property

        Public Property uv5() As Single
            Get
                Return Me.uv5Field
            End Get
            Set
                Me.uv5Field = value
            End Set
        End Property

        Public Property uv6() As Single
            Get
                Return Me.uv6Field
            End Get
            Set
                Me.uv6Field = value
            End Set
        End Property

        Public Property uv7() As Single
            Get
                Return Me.uv7Field
            End Get
            Set
                Me.uv7Field = value
            End Set
        End Property

        Public Property uv8() As Single
            Get
                Return Me.uv8Field
            End Get
            Set
                Me.uv8Field = value
            End Set
        End Property

        Public Property uv9() As Single
            Get
                Return Me.uv9Field
            End Get
            Set
                Me.uv9Field = value
            End Set
        End Property

        Public Property ngp() As Integer
            Get
                Return Me.ngpField
            End Get
            Set
                Me.ngpField = value
            End Set
        End Property

        Public Property grp() As grpinfo()
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Community is the top of the tree Community, orginfo, grpinfo, veninfo. Each level is an
    ''' array that is Nothing when its element is absent, so walking down needs a check at every
    ''' level. nog is not tied to org.Length.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class Community

        ''' <summary>
        ''' exm, hub, cmy, pwd, sys, web and nav share names and String type with seven Terminal
        ''' members. A Community reply can fill those Terminal members by plain assignment.
        ''' </summary>
        Private exmField As String

        Private hubField As String

        Private cmyField As String

        Private pwdField As String

        Private sysField As String

        Private webField As String

        Private navField As String

        Private nogField As Integer

        ''' <summary>
        ''' Totals come from Length at each level, not from nog, ngp or nvn. For example, with two
        ''' orginfo items whose grp arrays hold 3 and 1 grpinfo items, each having 2 veninfo items,
        ''' the venue total is (3 + 1) × 2 = 8.
        ''' </summary>
        Private orgField() As orginfo

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property hub() As String
            Get
                Return Me.hubField
            End Get
            Set
                Me.hubField = value
            End Set
        End Property

        Public Property cmy() As String
            Get
                Return Me.cmyField
            End Get
            Set
                Me.cmyField = value
            End Set
        End Property

        Public Property pwd() As String
            Get
                Return Me.pwdField
            End Get
            Set
                Me.pwdField = value
            End Set
        End Property

        Public Property sys() As String
            Get
                Return Me.sysField
            End Get
            Set
                Me.sysField = value
            End Set
        End Property

        Public Property web() As String
            Get
                Return Me.webField
            End Get
            Set
                Me.webField = value
            End Set
        End Property

        Public Property nav() As String
            Get
                Return Me.navField
            End Get
            Set
                Me.navField = value
            End Set
        End Property

        Public Property nog() As Integer
            Get
                Return Me.nogField
            End Get
            Set
                Me.nogField = value
            End Set
        End Property

        Public Property org() As orginfo()
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Venue is not a reserved word, so the brackets around the class name have no effect. The XML
    ''' type name stays Venue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class [Venue]

        ''' <summary>
        ''' Venue is the only class here that Service1 both sends and receives. UpdateVenue and
        ''' NewTerminal each take one, and NewTerminal also returns one.
        ''' </summary>
        Private exmField As String

        ''' <summary>
        ''' org, grp and ven have the same names and types as members of veninfo. A Venue holds them
        ''' as text only and keeps no reference to any object of a Community tree.
        ''' </summary>
        Private orgField As String

        Private grpField As String

        Private venField As String

        ''' <summary>
        ''' lid is Long here, as in Terminal and veninfo, so all three agree on range when values
        ''' are copied between them.
        ''' </summary>
        Private lidField As Long

        Private typField As String

        ''' <summary>
        ''' When a Venue is sent, lid, bal, csh and flg are always written, even at 0, because value
        ''' types have no absent state. String members left as Nothing are omitted from the XML
        ''' entirely, and empty Strings are written as empty elements.
        ''' </summary>
        Private balField As Double

        Private cshField As Double

        Private accField As String

        Private pinField As String

        Private jobField As String

        Private tx1Field As String

        Private tx2Field As String

        Private flgField As Integer

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property

        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property

        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property

        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property

        Public Property typ() As String
            Get
                Return Me.typField
            End Get
            Set
                Me.typField = value
            End Set
        End Property

        Public Property bal() As Double
            Get
                Return Me.balField
            End Get
            Set
                Me.balField = value
            End Set
        End Property

        Public Property csh() As Double
            Get
                Return Me.cshField
            End Get
            Set
                Me.cshField = value
            End Set
        End Property

        Public Property acc() As String
            Get
                Return Me.accField
            End Get
            Set
                Me.accField = value
            End Set
        End Property

        Public Property pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property

        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
            End Set
        End Property

        Public Property tx1() As String
            Get
                Return Me.tx1Field
            End Get
            Set
                Me.tx1Field = value
            End Set
        End Property

        Public Property tx2() As String
            Get
                Return Me.tx2Field
            End Get
            Set
                Me.tx2Field = value
            End Set
        End Property

        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Service1 is the proxy of the community's web service: each method sends one SOAP 1.1
    ''' document/literal wrapped call to Url and returns its deserialised reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://gws.galvatec.com/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each new instance reads the endpoint address from the application settings once, here.
        ''' Setting Url afterwards redirects only that instance; instances created later still start
        ''' from the setting.
        ''' </summary>
        Public Sub New()
            ' The base constructor looks up the SOAP and serialization metadata for this class's
            ' methods, building and caching it per type on first use. The first Service1 created
            ' in a process can therefore take noticeably longer than later ones.
            MyBase.New
            ' Every call is a synchronous HTTP post to this Url. It blocks the calling thread
            ' until the reply arrives or the base class Timeout elapses, which is 100 seconds
            ' unless changed.
            Me.Url = Global.TermAdmin.My.MySettings.Default.TermAdmin_wsSOLVARA_Service1
        End Sub

        ''' <summary>
        ''' The request body is a GetCommunity element in the request namespace with one cmy child
        ''' holding the argument, and the SOAPAction header carries the attribute's first argument.
        ''' The reply is read from a GetCommunityResult element inside GetCommunityResponse, so
        ''' renaming the parameter cmy renames its element in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetCommunity", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCommunity(ByVal cmy As String) As Community
            ' Invoke's first argument must equal this method's name, because Invoke looks up the
            ' method's SOAP settings by that name. The array must list the arguments in parameter
            ' order. A SOAP fault raises SoapException, an HTTP failure WebException, and a reply
            ' that cannot be read as the expected XML InvalidOperationException.
            Dim results() As Object = Me.Invoke("GetCommunity", New Object() {cmy})
            ' results(0) holds the deserialized result and is Nothing when the reply carries no
            ' result element. The returned Community can therefore be Nothing, and callers check
            ' it before reading org or nog.
            Return CType(results(0),Community)
        End Function

        ''' <summary>
        ''' lid travels as xsd:long text, so the full Long range passes through. The balance comes
        ''' back as a String, unlike the Double bal of Venue, veninfo and Terminal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetBalance", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalance(ByVal lid As Long) As String
            Dim results() As Object = Me.Invoke("GetBalance", New Object() {lid})
            ' If the returned text uses a point as its decimal separator, parse it with
            ' CultureInfo.InvariantCulture. Double.Parse under a culture whose separator is a
            ' comma reads the point as a thousands separator and turns 12.50 into 1250.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' vnu is written as a vnu element whose children follow Venue's member order. A Venue
        ''' created with New and only partly filled still sends 0 for every number not set, and
        ''' sends nothing for each String left as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/UpdateVenue", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateVenue(ByVal vnu As Venue) As String
            Dim results() As Object = Me.Invoke("UpdateVenue", New Object() {vnu})
            ' Nothing here inspects the returned text. Only SOAP faults, transport failures and
            ' unreadable replies raise exceptions; any other outcome comes back as an ordinary
            ' String.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The four arguments become org, grp, pwd and tax elements in that order. tax is written
        ''' as culture-invariant xsd:double text, so 0.15 is sent as 0.15 on every machine.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/AddGroup", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddGroup(ByVal org As String, ByVal grp As String, ByVal pwd As String, ByVal tax As Double) As String
            Dim results() As Object = Me.Invoke("AddGroup", New Object() {org, grp, pwd, tax})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' vnu is sent, and a separate Venue is built from the reply. The argument object is not
        ''' updated, so any values the reply carries exist only on the returned instance.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/NewTerminal", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NewTerminal(ByVal vnu As Venue) As Venue
            Dim results() As Object = Me.Invoke("NewTerminal", New Object() {vnu})
            ' The serializer has already built the result as a Venue, so this CType only changes
            ' the static type. It returns Nothing when the reply has no NewTerminalResult element.
            Return CType(results(0),Venue)
        End Function

        ''' <summary>
        ''' amt is a signed Double written with culture-invariant formatting, as the shortest text
        ''' that reads back to the same value, so -25.5 goes out as -25.5. Nothing here limits its
        ''' sign or size, and usr is written as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/AdjustAccount", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AdjustAccount(ByVal lid As Long, ByVal amt As Double, ByVal usr As String) As String
            Dim results() As Object = Me.Invoke("AdjustAccount", New Object() {lid, amt, usr})
            ' As with every String-returning call here, the result is Nothing when the reply has
            ' no result element, so check it before calling members on it.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Five elements are written in the order org, grp, ven, lid, amt. Because org, grp and ven
        ''' are all Strings, swapping two of them at a call site compiles without complaint and
        ''' silently sends the values under the wrong element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/cashTransferLog", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cashTransferLog(ByVal org As String, ByVal grp As String, ByVal ven As String, ByVal lid As Long, ByVal amt As Double) As String
            Dim results() As Object = Me.Invoke("cashTransferLog", New Object() {org, grp, ven, lid, amt})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' msg is escaped by the XML writer, so text such as a&lt;b &amp; c is sent as valid XML
        ''' and reads back as the same text. grp and ven are sent beside lid with no check that they
        ''' match it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/SendMessage", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMessage(ByVal lid As Long, ByVal grp As String, ByVal ven As String, ByVal msg As String) As String
            Dim results() As Object = Me.Invoke("SendMessage", New Object() {lid, grp, ven, msg})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' lid is a String here, unlike the Long lid of the other calls, so any text goes out as
        ''' is, including non-numeric text. A Long value must be converted to text by the caller
        ''' before this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetTracks", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTracks(ByVal lid As String) As Tracks
            Dim results() As Object = Me.Invoke("GetTracks", New Object() {lid})
            ' The Tracks reply is deserialized in one piece. A malformed Integer in any tracksinfo
            ' entry makes the whole call throw, so no partial list is ever returned.
            Return CType(results(0),Tracks)
        End Function

        ''' <summary>
        ''' With no parameters, the request wrapper element is empty and the array passed to Invoke
        ''' has no items.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/getJackpot", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getJackpot() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getJackpot", New Object() {})
            ' The DataSet reads itself through its own IXmlSerializable support. Its tables and
            ' columns therefore come from the schema inside the reply, not from any class in this
            ' namespace.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' ds is written by the DataSet itself, schema included. The XML sent therefore depends on
        ''' the tables, columns and row states the DataSet holds at the moment of the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/putJackpot", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function putJackpot(ByVal ds As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("putJackpot", New Object() {ds})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' sdt and edt are sent as the exact text given, and nothing here checks their format or
        ''' that sdt comes before edt. A DateTime formatted with an explicit format and
        ''' InvariantCulture keeps the text independent of the machine's culture.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetTransferlog", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransferlog(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String) As cashTransfer
            Dim results() As Object = Me.Invoke("GetTransferlog", New Object() {lid, org, grp, sdt, edt})
            Return CType(results(0),cashTransfer)
        End Function

        ''' <summary>
        ''' The parameter list matches GetTransferlog's exactly, so both calls can share the same
        ''' argument values. Only the result type differs: Transactions instead of cashTransfer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetTransactions", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransactions(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String) As Transactions
            Dim results() As Object = Me.Invoke("GetTransactions", New Object() {lid, org, grp, sdt, edt})
            Return CType(results(0),Transactions)
        End Function

        ''' <summary>
        ''' inLocale is sent as the text true or false. This call has no lid, whereas GetDateSummary
        ''' and GetDayReport add lid in front of these same five parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetVenueSummary", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVenueSummary(ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String, ByVal inLocale As Boolean) As VenueSummary
            Dim results() As Object = Me.Invoke("GetVenueSummary", New Object() {org, grp, sdt, edt, inLocale})
            Return CType(results(0),VenueSummary)
        End Function

        ''' <summary>
        ''' The six elements go out in the order lid, org, grp, sdt, edt, inLocale. The Boolean is
        ''' written as true or false regardless of culture.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetDateSummary", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDateSummary(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String, ByVal inLocale As Boolean) As DateSummary
            Dim results() As Object = Me.Invoke("GetDateSummary", New Object() {lid, org, grp, sdt, edt, inLocale})
            Return CType(results(0),DateSummary)
        End Function

        ''' <summary>
        ''' The same six arguments as GetDateSummary produce a DayReport instead. Its three row
        ''' arrays are deserialized in one pass, so an unreadable number in any row fails the whole
        ''' call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gws.galvatec.com/GetDayReport", RequestNamespace:="http://gws.galvatec.com/", ResponseNamespace:="http://gws.galvatec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDayReport(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal sdt As String, ByVal edt As String, ByVal inLocale As Boolean) As DayReport
            Dim results() As Object = Me.Invoke("GetDayReport", New Object() {lid, org, grp, sdt, edt, inLocale})
            Return CType(results(0),DayReport)
        End Function
    End Class

    ''' <summary>
    ''' Transactions is the reply of GetTransactions: ntx tickets in trx.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class Transactions

        Private exmField As String

        ''' <summary>
        ''' ntx and trx are read from separate elements, and nothing keeps ntx equal to trx.Length.
        ''' trx is Nothing when the reply has no trx element.
        ''' </summary>
        Private ntxField As Integer

        ''' <summary>
        ''' trx holds transactioninfo items here but transferinfo items in cashTransfer. The two
        ''' classes share the member names exm, ntx and trx, yet code written against one does not
        ''' compile against the other.
        ''' </summary>
        Private trxField As transactioninfo()

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property ntx() As Integer
            Get
                Return Me.ntxField
            End Get
            Set
                Me.ntxField = value
            End Set
        End Property

        Public Property trx() As transactioninfo()
            Get
                Return Me.trxField
            End Get
            Set
                Me.trxField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One ticket of the transaction register. dat and cdt are yyyy-MM-dd text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class transactioninfo

        Private tidField As String

        Private trkField As String

        Private datField As String

        Private serField As String

        Private racField As Integer

        ''' <summary>
        ''' exr is a Double here but a Single in orginfo. Copying orginfo.exr in widens it exactly,
        ''' while copying this value out to orginfo rounds it to about 7 significant digits.
        ''' </summary>
        Private exrField As Double

        Private dolField As Double

        Private tpsField As String

        Private txtField As String

        ''' <summary>
        ''' amt, pay and rfd are separate Doubles, and nothing here checks how they relate. Summing
        ''' them over many rows accumulates binary rounding error, for example 0.7 + 0.1 gives
        ''' 0.7999999999999999, so round totals to a fixed number of decimals before display or
        ''' comparison.
        ''' </summary>
        Private amtField As Double

        Private payField As Double

        Private rfdField As Double

        ''' <summary>
        ''' cdt and ctm are separate Strings. Combining them into one DateTime means parsing both,
        ''' and neither is checked against dat.
        ''' </summary>
        Private cdtField As String

        Private ctmField As String

        ''' <summary>
        ''' sts is free text, so tests against particular values are exact, case-sensitive String
        ''' comparisons under the default binary compare.
        ''' </summary>
        Private stsField As String

        Private flgField As Integer

        Private sptField As String

        Private venField As String

        Private vnsField As String

        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property

        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property

        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property ser() As String
            Get
                Return Me.serField
            End Get
            Set
                Me.serField = value
            End Set
        End Property

        Public Property rac() As Integer
            Get
                Return Me.racField
            End Get
            Set
                Me.racField = value
            End Set
        End Property

        Public Property exr() As Double
            Get
                Return Me.exrField
            End Get
            Set
                Me.exrField = value
            End Set
        End Property

        Public Property dol() As Double
            Get
                Return Me.dolField
            End Get
            Set
                Me.dolField = value
            End Set
        End Property

        Public Property tps() As String
            Get
                Return Me.tpsField
            End Get
            Set
                Me.tpsField = value
            End Set
        End Property

        Public Property txt() As String
            Get
                Return Me.txtField
            End Get
            Set
                Me.txtField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property

        Public Property cdt() As String
            Get
                Return Me.cdtField
            End Get
            Set
                Me.cdtField = value
            End Set
        End Property

        Public Property ctm() As String
            Get
                Return Me.ctmField
            End Get
            Set
                Me.ctmField = value
            End Set
        End Property

        Public Property sts() As String
            Get
                Return Me.stsField
            End Get
            Set
                Me.stsField = value
            End Set
        End Property

        Public Property flg() As Integer
            Get
                Return Me.flgField
            End Get
            Set
                Me.flgField = value
            End Set
        End Property

        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property

        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property

        Public Property vns() As String
            Get
                Return Me.vnsField
            End Get
            Set
                Me.vnsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' cashTransfer is the reply of GetTransferlog: ntx transfers in trx.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class cashTransfer

        Private exmField As String

        ''' <summary>
        ''' As in Transactions, ntx is read apart from trx and is not checked against its length.
        ''' </summary>
        Private ntxField As Integer

        ''' <summary>
        ''' Items are expected as transferinfo elements inside a trx wrapper. Any item under another
        ''' name is skipped without error, which leaves the array shorter than the reply's list.
        ''' </summary>
        Private trxField As transferinfo()

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property ntx() As Integer
            Get
                Return Me.ntxField
            End Get
            Set
                Me.ntxField = value
            End Set
        End Property

        Public Property trx() As transferinfo()
            Get
                Return Me.trxField
            End Get
            Set
                Me.trxField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One cash transfer: vac and mac are the venue's and the master's balances after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class transferinfo

        Private datField As String

        Private orgField As String

        Private grpField As String

        Private venField As String

        ''' <summary>
        ''' lid is a Long here, matching Venue, veninfo and Terminal. A transfer can therefore be
        ''' compared with those records' lid directly, without conversion.
        ''' </summary>
        Private lidField As Long

        ''' <summary>
        ''' vac, mac and amt are read from separate elements, and nothing here relates them. Any
        ''' arithmetic check across them needs a tolerance, because 1.1 + 2.2 gives
        ''' 3.3000000000000003, not 3.3.
        ''' </summary>
        Private vacField As Double

        Private macField As Double

        Private amtField As Double

        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property org() As String
            Get
                Return Me.orgField
            End Get
            Set
                Me.orgField = value
            End Set
        End Property

        Public Property grp() As String
            Get
                Return Me.grpField
            End Get
            Set
                Me.grpField = value
            End Set
        End Property

        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property

        Public Property lid() As Long
            Get
                Return Me.lidField
            End Get
            Set
                Me.lidField = value
            End Set
        End Property

        Public Property vac() As Double
            Get
                Return Me.vacField
            End Get
            Set
                Me.vacField = value
            End Set
        End Property

        Public Property mac() As Double
            Get
                Return Me.macField
            End Get
            Set
                Me.macField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' VenueSummary is the reply of GetVenueSummary: nvn venue rows in trx and their totals.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class VenueSummary

        Private exmField As String

        ''' <summary>
        ''' nvn is read apart from trx and is not tied to trx.Length. trx is Nothing when its
        ''' element is missing.
        ''' </summary>
        Private nvnField As Integer

        Private amtField As Double

        Private payField As Double

        ''' <summary>
        ''' cnt is an Integer. Adding cnt values from many rows into an Integer raises
        ''' OverflowException once the sum passes 2147483647, because Visual Basic checks integer
        ''' overflow by default, so a Long accumulator avoids that.
        ''' </summary>
        Private cntField As Integer

        ''' <summary>
        ''' avg is taken as sent; nothing here recomputes it from amt and cnt. For amt 10 and cnt 4
        ''' it is 2.5 only if the reply says so, and CInt(2.5) rounds half to even and gives 2.
        ''' </summary>
        Private avgField As Double

        Private rfdField As Double

        ''' <summary>
        ''' trx holds vensuminfo here and datsuminfo in DateSummary. The two row classes differ only
        ''' in ven versus dat, yet code written for one cannot take the other.
        ''' </summary>
        Private trxField As vensuminfo()

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property nvn() As Integer
            Get
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property

        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property

        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property

        Public Property trx() As vensuminfo()
            Get
                Return Me.trxField
            End Get
            Set
                Me.trxField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One venue's row of the venue summary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class vensuminfo

        ''' <summary>
        ''' ven is the only text member of a row. Several rows with the same ven are kept as
        ''' separate items, since nothing here merges or deduplicates them.
        ''' </summary>
        Private venField As String

        Private amtField As Double

        Private payField As Double

        ''' <summary>
        ''' The cnt values of the rows are read as sent, so their sum need not equal
        ''' VenueSummary.cnt.
        ''' </summary>
        Private cntField As Integer

        Private avgField As Double

        Private rfdField As Double

        Public Property ven() As String
            Get
                Return Me.venField
            End Get
            Set
                Me.venField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property

        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property

        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' DateSummary is the reply of GetDateSummary: nvn date rows in trx and their totals.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class DateSummary

        Private exmField As String

        ''' <summary>
        ''' nvn here, as in VenueSummary, is read apart from the trx array and is not tied to its
        ''' Length.
        ''' </summary>
        Private nvnField As Integer

        ''' <summary>
        ''' amt, pay and rfd are Doubles. A total recomputed from the rows can differ from these
        ''' values in the last binary digits, so compare with a tolerance or after rounding.
        ''' </summary>
        Private amtField As Double

        Private payField As Double

        Private cntField As Integer

        Private avgField As Double

        Private rfdField As Double

        Private trxField As datsuminfo()

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property nvn() As Integer
            Get
                Return Me.nvnField
            End Get
            Set
                Me.nvnField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property

        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property

        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property

        Public Property trx() As datsuminfo()
            Get
                Return Me.trxField
            End Get
            Set
                Me.trxField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One date's row of the date summary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class datsuminfo

        ''' <summary>
        ''' dat is a String, so ordering rows by it is textual. It sorts chronologically only when
        ''' the text uses a fixed-width, year-first form, and nothing here checks for that.
        ''' </summary>
        Private datField As String

        Private amtField As Double

        Private payField As Double

        Private cntField As Integer

        Private avgField As Double

        Private rfdField As Double

        Public Property dat() As String
            Get
                Return Me.datField
            End Get
            Set
                Me.datField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property

        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property

        Public Property rfd() As Double
            Get
                Return Me.rfdField
            End Get
            Set
                Me.rfdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' DayReport is the reply of GetDayReport: amounts, payouts and counts for Active (A), Resolved (R),
    ''' Settled (S) and Total (T), then cspt sport rows, ctps pool rows and ctid track rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class DayReport

        Private exmField As String

        ''' <summary>
        ''' amtA, amtR, amtS and amtT are four independent Doubles, and nothing here relates amtT to
        ''' the other three. Recomputing any sum of them in Double can differ in the last digit, so
        ''' compare with a tolerance.
        ''' </summary>
        Private amtAField As Double

        Private amtRField As Double

        Private amtSField As Double

        Private amtTField As Double

        Private payAField As Double

        Private payRField As Double

        Private paySField As Double

        Private payTField As Double

        ''' <summary>
        ''' The four cnt members are Integers. A missing element reads as 0, and a value such as 2.0
        ''' makes the whole reply fail to deserialize.
        ''' </summary>
        Private cntAField As Integer

        Private cntRField As Integer

        Private cntSField As Integer

        Private cntTField As Integer

        ''' <summary>
        ''' cspt, ctps and ctid each sit directly before the array they accompany, but none is
        ''' checked against that array's Length. Each array is Nothing when its element is absent.
        ''' </summary>
        Private csptField As Integer

        ''' <summary>
        ''' spt is an array of sptinfo here, while spt is a String in sptinfo, transactioninfo,
        ''' tracksinfo and FilePath. The element name spt therefore means a list only under
        ''' DayReport.
        ''' </summary>
        Private sptField As sptinfo()

        Private ctpsField As Integer

        ''' <summary>
        ''' tps is likewise an array here, but a String inside tpsinfo and inside transactioninfo.
        ''' </summary>
        Private tpsField As tpsinfo()

        Private ctidField As Integer

        ''' <summary>
        ''' tid holds tidinfo rows, and each row has its own String tid. The element name tid
        ''' therefore appears at two nesting levels within the same reply.
        ''' </summary>
        Private tidField As tidinfo()

        Public Property exm() As String
            Get
                Return Me.exmField
            End Get
            Set
                Me.exmField = value
            End Set
        End Property

        Public Property amtA() As Double
            Get
                Return Me.amtAField
            End Get
            Set
                Me.amtAField = value
            End Set
        End Property

        Public Property amtR() As Double
            Get
                Return Me.amtRField
            End Get
            Set
                Me.amtRField = value
            End Set
        End Property

        Public Property amtS() As Double
            Get
                Return Me.amtSField
            End Get
            Set
                Me.amtSField = value
            End Set
        End Property

        Public Property amtT() As Double
            Get
                Return Me.amtTField
            End Get
            Set
                Me.amtTField = value
            End Set
        End Property

        Public Property payA() As Double
            Get
                Return Me.payAField
            End Get
            Set
                Me.payAField = value
            End Set
        End Property

        Public Property payR() As Double
            Get
                Return Me.payRField
            End Get
            Set
                Me.payRField = value
            End Set
        End Property

        Public Property payS() As Double
            Get
                Return Me.paySField
            End Get
            Set
                Me.paySField = value
            End Set
        End Property

        Public Property payT() As Double
            Get
                Return Me.payTField
            End Get
            Set
                Me.payTField = value
            End Set
        End Property

        Public Property cntA() As Integer
            Get
                Return Me.cntAField
            End Get
            Set
                Me.cntAField = value
            End Set
        End Property

        Public Property cntR() As Integer
            Get
                Return Me.cntRField
            End Get
            Set
                Me.cntRField = value
            End Set
        End Property

        Public Property cntS() As Integer
            Get
                Return Me.cntSField
            End Get
            Set
                Me.cntSField = value
            End Set
        End Property

        Public Property cntT() As Integer
            Get
                Return Me.cntTField
            End Get
            Set
                Me.cntTField = value
            End Set
        End Property

        Public Property cspt() As Integer
            Get
                Return Me.csptField
            End Get
            Set
                Me.csptField = value
            End Set
        End Property

        Public Property spt() As sptinfo()
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property

        Public Property ctps() As Integer
            Get
                Return Me.ctpsField
            End Get
            Set
                Me.ctpsField = value
            End Set
        End Property

        Public Property tps() As tpsinfo()
            Get
                Return Me.tpsField
            End Get
            Set
                Me.tpsField = value
            End Set
        End Property

        Public Property ctid() As Integer
            Get
                Return Me.ctidField
            End Get
            Set
                Me.ctidField = value
            End Set
        End Property

        Public Property tid() As tidinfo()
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One sport's row of the day report.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class sptinfo

        ''' <summary>
        ''' sptinfo has no rfd member, unlike vensuminfo and datsuminfo. Code that treats every
        ''' report row alike cannot read rfd from it.
        ''' </summary>
        Private sptField As String

        Private amtField As Double

        Private payField As Double

        Private cntField As Integer

        ''' <summary>
        ''' avg is not derived from amt and cnt here. Dividing amt by cnt yourself is a Double
        ''' division, so a cnt of 0 gives Infinity, or NaN when amt is also 0, rather than an
        ''' exception.
        ''' </summary>
        Private avgField As Double

        Public Property spt() As String
            Get
                Return Me.sptField
            End Get
            Set
                Me.sptField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property

        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One pool's row of the day report: tps is its code and tpl its name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class tpsinfo

        ''' <summary>
        ''' tps and tpl are two separate Strings per row. Nothing here ensures that a tps value
        ''' appears only once in DayReport.tps or always pairs with the same tpl.
        ''' </summary>
        Private tpsField As String

        Private tplField As String

        Private amtField As Double

        Private payField As Double

        Private cntField As Integer

        Private avgField As Double

        Public Property tps() As String
            Get
                Return Me.tpsField
            End Get
            Set
                Me.tpsField = value
            End Set
        End Property

        Public Property tpl() As String
            Get
                Return Me.tplField
            End Get
            Set
                Me.tplField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property

        Public Property avg() As Double
            Get
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One track's row of the day report.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class tidinfo

        ''' <summary>
        ''' Comparing tid or trk with tracksinfo.tid or tracksinfo.trk is an exact, case-sensitive
        ''' String comparison, so a trailing space makes otherwise equal values differ.
        ''' </summary>
        Private tidField As String

        Private trkField As String

        Private amtField As Double

        Private payField As Double

        Private cntField As Integer

        Private avgField As Double

        Public Property tid() As String
            Get
                Return Me.tidField
            End Get
            Set
                Me.tidField = value
            End Set
        End Property

        Public Property trk() As String
            Get
                Return Me.trkField
            End Get
            Set
                Me.trkField = value
            End Set
        End Property

        Public Property amt() As Double
            Get
                Return Me.amtField
            End Get
            Set
                Me.amtField = value
            End Set
        End Property

        Public Property pay() As Double
            Get
                Return Me.payField
            End Get
            Set
                Me.payField = value
            End Set
        End Property

        Public Property cnt() As Integer
            Get
                Return Me.cntField
            End Get
            Set
                Me.cntField = value
            End Set
        End Property

        Public Property avg() As Double
            Get
                ' The getter returns the value exactly as deserialized. Formatting it for display
                ' with ToString uses the current culture, so 2.5 shows as 2,5 on a machine whose
                ' culture uses a comma.
                Return Me.avgField
            End Get
            Set
                Me.avgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' BetReply is declared by PrintReport and read by nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3082"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://gws.galvatec.com/"),  _
     System.SerializableAttribute()>  _
    Public Class BetReply
    End Class

End Namespace
