''' <summary>
''' XMLToDBUpdate as the synchronizer drives it: Initalize with the configuration, then one
''' UpdateDatabseFromXML per message, against the sample mapping in SampleData.sql
''' (ServiceContract with nested ServiceContractLine records onto SCONTRACT and SCONTRACTLINE).
''' </summary>
<Collection("SyncDatabase")>
Public Class XMLToDBUpdateTests
    Implements IDisposable

    ''' <summary>
    ''' The shared server from the collection fixture, which xUnit passes to the constructor.
    ''' </summary>
    Private ReadOnly oDB As SyncDatabase
    ''' <summary>
    ''' xUnit makes a new instance for every test, so each test gets its own folder for the log and
    ''' the web output.
    ''' </summary>
    Private ReadOnly sWork As String = Path.Combine(Path.GetTempPath(), "synctest-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Keys of every table the updater hands to g_oStatusCallBack, in the order they arrive; the
    ''' assertions sort them before comparing.
    ''' </summary>
    Private ReadOnly oStatus As New List(Of String)

    Public Sub New(ByVal oDatabase As SyncDatabase)
        oDB = oDatabase
        ' Reloading before each test keeps rows written by one test out of the next.
        oDB.Reset()
        Directory.CreateDirectory(sWork)
        ' The updater's log goes to sWork/sync.log, which Log reads back.
        g_LOGPATH = sWork
        LOGFILENAME = "sync.log"
        ' Only the keys are kept; the values in the tables aren't checked.
        g_oStatusCallBack = Sub(oTable As Hashtable)
                                For Each sKey As String In oTable.Keys
                                    oStatus.Add(sKey)
                                Next
                            End Sub
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(sWork, True)
    End Sub

    ' The configuration the synchronizer reads from a .sss file, password already decoded.
    Private Function Configuration(Optional ByVal sAppln As String = "1028", Optional ByVal sImplementation As String = "0") As Collection
        Dim oConfig As New Collection
        oConfig.Add(sAppln, "SatelliteAppln")
        oConfig.Add("2", "ldbp")
        oConfig.Add(SyncDatabase.DSN, "dsn")
        oConfig.Add(SyncDatabase.User, "user")
        oConfig.Add(SyncDatabase.Password, "password")
        oConfig.Add(sImplementation, "ImplementationType")
        oConfig.Add(Path.Combine(sWork, "web"), "webdirectory")
        Return oConfig
    End Function

    Private Function Started(Optional ByVal oConfig As Collection = Nothing) As XMLToDBUpdate
        Dim oUpdater As New XMLToDBUpdate
        ' Nothing means the default configuration; asserting here stops a test at a failed
        ' Initalize instead of at its first message.
        Assert.True(oUpdater.Initalize(If(oConfig, Configuration())))
        Return oUpdater
    End Function

    ''' <summary>
    ''' Builds a BDEMessage whose ControlArea always names ServiceContract as the entity, with the
    ''' records as the DataArea's children, and loads it into an XmlDocument from its text.
    ''' </summary>
    Private Shared Function Message(ByVal sAction As String, ByVal bMoreBatches As Boolean, ByVal ParamArray oRecords() As XElement) As XmlDocument
        Dim oControl = <ControlArea>
                           <eventEntity>ServiceContract</eventEntity>
                           <eventAction><%= sAction %></eventAction>
                       </ControlArea>
        ' With no more batches the element is left out rather than set to false.
        If bMoreBatches Then oControl.Add(<eventHasMoreBatches>true</eventHasMoreBatches>)
        Dim oXML As New XmlDocument
        oXML.LoadXml((<BDEMessage><%= oControl %><DataArea><%= oRecords %></DataArea></BDEMessage>).ToString())
        Return oXML
    End Function

    Private Shared Function Contract(ByVal sAction As String, ByVal sContract As String, ByVal ParamArray oFields() As XElement) As XElement
        Return <ServiceContract actionType=<%= sAction %>><contract><%= sContract %></contract><%= oFields %></ServiceContract>
    End Function

    Private Shared Function Line(ByVal sAction As String, ByVal iLine As Integer, Optional ByVal sItem As String = Nothing) As XElement
        ' The item is added only when given, so lines to delete carry their key alone.
        Dim oLine = <ServiceContractLine actionType=<%= sAction %>><line><%= iLine %></line></ServiceContractLine>
        If sItem IsNot Nothing Then oLine.Add(<item><%= sItem %></item>)
        Return oLine
    End Function

    Private Function Log() As String
        ' Throws if no log was written; only tests that expect an error in the log call it.
        Return File.ReadAllText(Path.Combine(sWork, "sync.log"))
    End Function

    ''' <summary>
    ''' Several tests send this same document, which is built once for the class.
    ''' </summary>
    Private Shared ReadOnly oCreateC001 As XmlDocument = Message("create", False,
        Contract("create", "C001", <description>Main contract</description>, <status>active</status>,
                 <startDate>2024-03-01T08:30:00Z</startDate>, Line("create", 10, "PUMP-1")))

    <Fact>
    Public Sub CreateInsertsTheRecordAndItsNestedChild()
        Assert.True(Started().UpdateDatabseFromXML(oCreateC001))

        ' active is stored as 2, the start date keeps the clock time 08:30:00 as sent, and
        ' upd_flag is 0.
        Assert.Equal({"C001|Main contract|2|2024-03-01 08:30:00|0"}, oDB.Rows("SELECT CONTRACT, DSCA, STAT, STDT, upd_flag FROM SCONTRACT"))
        Assert.Equal({"C001|10|PUMP-1|0"}, oDB.Rows("SELECT CONTRACT, LINE, ITEM, upd_flag FROM SCONTRACTLINE"))
        ' One message with no more batches raises only the SYNEND and UPDTM status keys.
        Assert.Equal({"SYNEND", "UPDTM"}, oStatus.OrderBy(Function(s) s))
        Assert.DoesNotContain("NULL", oDB.Rows("SELECT lutm FROM tstables"))
    End Sub

    <Fact>
    Public Sub ChangeUpdatesTheRecordAndAddsANewChild()
        Dim oUpdater = Started()
        ' The create is not asserted here; the test checks the change that follows it.
        oUpdater.UpdateDatabseFromXML(oCreateC001)

        Assert.True(oUpdater.UpdateDatabseFromXML(Message("change", False,
            Contract("change", "C001", <description>Renewed</description>, Line("change", 10, "PUMP-2"), Line("create", 20, "VALVE-7")))))

        ' STAT keeps the 2 from the create, because the change sends no status.
        Assert.Equal({"C001|Renewed|2"}, oDB.Rows("SELECT CONTRACT, DSCA, STAT FROM SCONTRACT"))
        Assert.Equal({"C001|10|PUMP-2", "C001|20|VALVE-7"}, oDB.Rows("SELECT CONTRACT, LINE, ITEM FROM SCONTRACTLINE ORDER BY LINE"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRecordsMarkedForDeletion()
        Dim oUpdater = Started()
        oUpdater.UpdateDatabseFromXML(Message("create", False, Contract("create", "C001", Line("create", 10, "A"), Line("create", 20, "B"))))

        ' A deleted child followed by a changed one: each row keeps its own action.
        Assert.True(oUpdater.UpdateDatabseFromXML(Message("change", False,
            Contract("change", "C001", Line("delete", 20), Line("change", 10, "A2")))))
        Assert.Equal({"C001|10|A2"}, oDB.Rows("SELECT CONTRACT, LINE, ITEM FROM SCONTRACTLINE"))

        ' Deleting the contract together with its last line leaves both tables empty.
        Assert.True(oUpdater.UpdateDatabseFromXML(Message("delete", False, Contract("delete", "C001", Line("delete", 10)))))
        Assert.Empty(oDB.Rows("SELECT * FROM SCONTRACT"))
        Assert.Empty(oDB.Rows("SELECT * FROM SCONTRACTLINE"))
    End Sub

    <Fact>
    Public Sub EnumFieldStoresTheValueOfTheNameAndZeroForNone()
        ' The enum names are read on a connection of their own, closed once read: only the
        ' updater's connection stays open.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' Rows opens a connection of its own for each query, and that connection is counted both
        ' before and after, so the difference belongs to the updater alone.
        Dim sConnections As String = "SELECT COUNT(*) FROM information_schema.PROCESSLIST WHERE USER = 'sync' AND DB = 'synctest'"
        Dim iBefore As Integer = CInt(oDB.Rows(sConnections).Single())
        Dim oUpdater = Started()
        ' Initalize leaves exactly one connection of its own open.
        Assert.Equal(iBefore + 1, CInt(oDB.Rows(sConnections).Single()))
        Assert.True(oUpdater.UpdateDatabseFromXML(Message("create", False,
            Contract("create", "C001", <status>closed</status>), Contract("create", "C002", <status></status>))))

        ' closed is stored as 3, and the empty status as 0.
        Assert.Equal({"C001|3", "C002|0"}, oDB.Rows("SELECT CONTRACT, STAT FROM SCONTRACT ORDER BY CONTRACT"))
    End Sub

    <Fact>
    Public Sub UnknownEnumNameFailsTheMessage()
        Assert.False(Started().UpdateDatabseFromXML(Message("create", False, Contract("create", "C001", <status>lost</status>))))

        ' Nothing of the message is applied, not even the contract key.
        Assert.Empty(oDB.Rows("SELECT * FROM SCONTRACT"))
        Assert.Contains("Error in ParseToDBField", Log())
    End Sub

    <Fact>
    Public Sub DateFieldStoresTheClockTimeAsSentAndNullForNone()
        Assert.True(Started().UpdateDatabseFromXML(Message("create", False,
            Contract("create", "C001", <startDate>2024-04-15T17:05:09Z</startDate>), Contract("create", "C002", <startDate></startDate>))))

        ' The Z suffix doesn't shift the time; an empty date gives NULL, where an empty enum gave
        ' 0.
        Assert.Equal({"C001|2024-04-15 17:05:09", "C002|NULL"}, oDB.Rows("SELECT CONTRACT, STDT FROM SCONTRACT ORDER BY CONTRACT"))
    End Sub

    <Fact>
    Public Sub ListRemovesRowsNotSentOnlyAfterTheLastBatch()
        ' OLD is a row that no list batch will send.
        oDB.Execute("INSERT INTO SCONTRACT (CONTRACT, upd_flag) VALUES ('OLD', 1)")
        Dim oUpdater = Started()

        Assert.True(oUpdater.UpdateDatabseFromXML(Message("list", True, Contract(Nothing, "C001", Line(Nothing, 10, "A")))))
        ' After the first batch, with more to come, OLD is still there and C001 has been added; no
        ' status is raised yet.
        Assert.Equal({"C001|0", "OLD|1"}, oDB.Rows("SELECT CONTRACT, upd_flag FROM SCONTRACT ORDER BY CONTRACT"))
        Assert.DoesNotContain("NULL", oDB.Rows("SELECT LastPL FROM tstables"))
        Assert.Empty(oStatus)

        Assert.True(oUpdater.UpdateDatabseFromXML(Message("list", False, Contract(Nothing, "C002"))))
        ' The last batch removes OLD, keeps C001 from the earlier batch and adds C002.
        Assert.Equal({"C001|0", "C002|0"}, oDB.Rows("SELECT CONTRACT, upd_flag FROM SCONTRACT ORDER BY CONTRACT"))
        ' Ending a list adds WTMB to the keys that a single message raises.
        Assert.Equal({"SYNEND", "UPDTM", "WTMB"}, oStatus.OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub MobileServiceStoresTheCompanyAndWritesChangeDataXML()
        ' The folder 100 is made beforehand; its name is the COMP value that the rows are given.
        Dim sWebDir As String = Path.Combine(sWork, "web", "100")
        Directory.CreateDirectory(sWebDir)

        Dim oUpdater = Started(Configuration("4009"))
        Assert.True(oUpdater.UpdateDatabseFromXML(oCreateC001))

        Assert.Equal({"100|C001"}, oDB.Rows("SELECT COMP, CONTRACT FROM SCONTRACT"))
        Assert.Equal({"100|C001|10"}, oDB.Rows("SELECT COMP, CONTRACT, LINE FROM SCONTRACTLINE"))
        Dim oLineXML = XDocument.Load(Directory.GetFiles(sWebDir, "SCONTRACTLINE-*.xml").Single())
        Dim oKey = oLineXML.Root.Element("SCONTRACTLINE").Element("CONTRACT")
        Assert.Equal("100", oLineXML.Root.@COMP)
        Assert.Equal({"C001", "10", "I"}, {oKey.@CONTRACT, oKey.@LINE, oKey.@STATUS})
        Assert.Equal("PUMP-1", oKey.<ITEM>.Value)
        Assert.Single(Directory.GetFiles(sWebDir, "SCONTRACT-*.xml"))

        ' Two contracts with a line each: a file per record and table (none overwritten, though
        ' written within the second), each with the fields of its own table only.
        Assert.True(oUpdater.UpdateDatabseFromXML(Message("change", False,
            Contract("change", "C001", <description>Renewed</description>, Line("change", 10, "PUMP-2")),
            Contract("create", "C002", <description>Second</description>, Line("create", 20, "VALVE-7")))))
        ' Three line files: the earlier one plus one for each contract of this message.
        Assert.Equal(3, Directory.GetFiles(sWebDir, "SCONTRACTLINE-*.xml").Length)
        ' Each SCONTRACT file is reduced to its contract and the names of its key element's
        ' children, sorted because file order isn't fixed: the first create sent DSCA, STAT and
        ' STDT, while the later change and create sent DSCA only.
        Assert.Equal({"C001 CONTRACT DSCA", "C001 CONTRACT DSCA STAT STDT", "C002 CONTRACT DSCA"},
                     Directory.GetFiles(sWebDir, "SCONTRACT-*.xml").Select(Function(f) XDocument.Load(f).Root.Element("SCONTRACT").Element("CONTRACT")) _
                         .Select(Function(r) r.@CONTRACT & " " & String.Join(" ", r.Elements().Select(Function(e) e.Name.LocalName))).OrderBy(Function(t) t))
    End Sub

    <Fact>
    Public Sub ImplementationTypeOtherThanZeroUsesTheBStudioMapping()
        ' The sample BStudio mapping has the contract key only (and the COMMON start date).
        Assert.True(Started(Configuration(sImplementation:="2")).UpdateDatabseFromXML(oCreateC001))

        ' Only CONTRACT and STDT are stored; DSCA and STAT stay NULL.
        Assert.Equal({"C001|NULL|NULL|2024-03-01 08:30:00"}, oDB.Rows("SELECT CONTRACT, DSCA, STAT, STDT FROM SCONTRACT"))
    End Sub

    <Fact>
    Public Sub MissingConfigurationKeyFailsInitalize()
        Dim oConfig = Configuration()
        oConfig.Remove("ldbp")

        ' A new updater is used rather than Started, which would assert success.
        Assert.False(New XMLToDBUpdate().Initalize(oConfig))
        Assert.Contains("Error in Initalize at Reading the SSS file", Log())
    End Sub

    <Fact>
    Public Sub MessageWithoutEventEntityIsNotApplied()
        ' Cloning keeps the shared oCreateC001 whole for the other tests.
        Dim oXML = oCreateC001.Clone()
        oXML.SelectSingleNode("//eventEntity").ParentNode.RemoveChild(oXML.SelectSingleNode("//eventEntity"))

        Assert.False(Started().UpdateDatabseFromXML(oXML))
        Assert.Empty(oDB.Rows("SELECT * FROM SCONTRACT"))
        Assert.Contains("Error in UpdateDatabseFromXML", Log())
    End Sub

    <Fact>
    Public Sub FieldWithoutMappingIsLeftOut()
        Assert.True(Started().UpdateDatabseFromXML(Message("create", False, Contract("create", "C001", <colour>red</colour>, <description>Kept</description>))))

        ' The unmapped colour is skipped without failing the message, and the mapped description
        ' is still stored.
        Assert.Equal({"C001|Kept"}, oDB.Rows("SELECT CONTRACT, DSCA FROM SCONTRACT"))
    End Sub
End Class
