
''' <summary>
''' Run (plain and merge-and-split), merge and split of two configurations and the editor of a
''' merge-and-split file, through the program's forms with the stand-ins of the programs it starts
''' beside it and the two test databases (syncdb1 for the mobile service, syncdb2 for the
''' scheduler).
''' </summary>
Public Class MergeAndSplitTests

    ' A configuration as the editor writes it; the password is "syncpw" as the files keep it.
    Private Shared Function Config(ByVal sFile As String, ByVal sAppln As String, ByVal sDsn As String, ByVal sLogDir As String, ByVal sWebDir As String) As String()
        ' The first element is the file name and the rest are its lines; rxobqv is syncpw as
        ' EncodePWD writes it.
        Return {sFile, "SatelliteAppln=" & sAppln, "ldbp=1", "dsn=" & sDsn, "database=" & sDsn, "dbmachinename=", "user=sync",
                "savepass=1", "password=rxobqv", "autologin=0", "owbuscomponent=cn=" & sDsn & ", o=root", "ImplementationType=0",
                "logdirectory=" & sLogDir, "webdirectory=" & sWebDir, "batchsize=100", "delay=30"}
    End Function

    ''' <summary>
    ''' Each configuration logs to its own folder, so a wait can tell which section started.
    ''' </summary>
    Private Shared ReadOnly LogSMS As String = Path.Combine(AppDir, "log-sms")
    Private Shared ReadOnly LogSS As String = Path.Combine(AppDir, "log-ss")
    ''' <summary>
    ''' Mobile is application 4009 on syncdb1 with web directory AppDir; Scheduler is application
    ''' 1028 on syncdb2 with no web directory.
    ''' </summary>
    Private Shared ReadOnly Mobile As String() = Config("mobile.sss", "4009", "syncdb1", LogSMS, AppDir)
    Private Shared ReadOnly Scheduler As String() = Config("scheduler.sss", "1028", "syncdb2", LogSS, "")

    ''' <summary>
    ''' xUnit runs this before each test: it clears the logs, the log folders and the PUB dispatcher
    ''' folder that earlier runs left, so every wait and file read sees only this test's output.
    ''' </summary>
    Public Sub New()
        For Each sDir As String In {LogSMS, LogSS, Path.Combine(AppDir, "OAComponents", "PUB")}
            If Directory.Exists(sDir) Then Directory.Delete(sDir, True)
        Next
        Directory.CreateDirectory(LogSMS)
        Directory.CreateDirectory(LogSS)
        ' File.Delete doesn't throw when a file is absent, so each name is deleted
        ' unconditionally.
        For Each sFile As String In {"RunServer.log", "MyLDAP.log", "success.log", "faliure.log"}
            File.Delete(Path.Combine(AppDir, sFile))
        Next
    End Sub

    <Fact>
    Public Sub Run_PlainConfigurationStartsTheSynchronizerOnIt()
        NewLib(Mobile)
        WithSelector(Sub(f)
                         SelectRows(f, "mobile.sss")
                         f.mnuExecute.PerformClick()
                         ' The synchronizer's iBSrvSyn.log is looked for in the configuration's
                         ' logdirectory, which is LogSMS for the mobile configuration; the last
                         ' argument describes what is waited for.
                         WaitFor(Function() ReadIfThere(Path.Combine(LogSMS, "iBSrvSyn.log")).Contains("Starting for " & Path.Combine(LibDir, "mobile.sss")), "iBSrvSyn /F lib/mobile.sss")
                     End Sub)
    End Sub

    <Fact>
    Public Sub Run_MergeAndSplitConfigurationStartsBothSectionsTheServerAndADispatcherPerPublisherWithClientsOfBothDatabases()
        ' Both databases list clients under the publisher PUB: two for 4009 and two for 1028.
        Sql("syncdb1", "DELETE FROM S3BCDETAILS")
        Sql("syncdb1", "INSERT INTO S3BCDETAILS (tableid, productID, BCname, publisherBC) VALUES (230, '4009', 'MSClient1', 'PUB'), (240, '4009', 'MSClient2', 'PUB')")
        Sql("syncdb2", "DELETE FROM S3BCDETAILS")
        ' Client2 is part of the name MSClient2 and is a client of its own.
        Sql("syncdb2", "INSERT INTO S3BCDETAILS (tableid, productID, BCname, publisherBC) VALUES (203, '1028', 'SSClient', 'PUB'), (204, '1028', 'Client2', 'PUB')")
        ' Skip(1) drops each configuration's file name, so its lines follow the section header:
        ' [SMS] with the mobile lines, then [SS] with the scheduler lines.
        NewLib(New String() {"mns.sss", "[SMS]"}.Concat(Mobile.Skip(1)).Concat({"[SS]"}).Concat(Scheduler.Skip(1)).ToArray())
        WithSelector(Sub(f)
                         SelectRows(f, "mns.sss")
                         Dim sShown As List(Of String) = Answering(Sub() f.mnuExecute.PerformClick())
                         ' No message box is shown along the way.
                         Assert.Empty(sShown)
                         Dim sMnS As String = Path.Combine(LibDir, "mns.sss")
                         WaitFor(Function() ReadIfThere(Path.Combine(LogSMS, "iBSrvSyn.log")).Contains("Starting for " & sMnS & " section SMS"), "iBSrvSyn /C SMS")
                         WaitFor(Function() ReadIfThere(Path.Combine(LogSS, "iBSrvSyn.log")).Contains("Starting for " & sMnS & " section SS"), "iBSrvSyn /C SS")
                         ' product=1028 is the last line expected, so once it appears the whole
                         ' log can be compared: the count line, then the SMS section's line, then
                         ' the SS section's.
                         WaitFor(Function() ReadIfThere(Path.Combine(AppDir, "RunServer.log")).Contains("product=1028"), "RunServer.bat")
                         Assert.Equal({"start: 2 configuration(s)",
                                       "product=4009 dsn=syncdb1 user=sync password=syncpw dbtype=1",
                                       "product=1028 dsn=syncdb2 user=sync password=syncpw dbtype=1"},
                                      File.ReadAllLines(Path.Combine(AppDir, "RunServer.log")))
                         Dim sDispatcher As String = Path.Combine(AppDir, "OAComponents", "PUB")
                         ' The dispatcher of PUB takes the clients of both databases as consumers,
                         ' with syncdb1's first.
                         Assert.Contains("consumers=MSClient1;MSClient2;Client2;SSClient", File.ReadAllLines(Path.Combine(sDispatcher, "eventdispatcher.properties")))
                         WaitFor(Function() ReadIfThere(Path.Combine(sDispatcher, "eventdispatcher.log")).Contains("dispatching PUB to MSClient1, MSClient2, Client2, SSClient"), "the dispatcher of PUB")
                     End Sub)
    End Sub

    <Fact>
    Public Sub RunJavaServer_StartsTheServerWithEachSelectedConfiguration()
        ' Both databases get one tsparameters row, COMP 100 with backendversion 6.
        For Each sDb As String In {"syncdb1", "syncdb2"}
            Sql(sDb, "DELETE FROM tsparameters")
            Sql(sDb, "INSERT INTO tsparameters (COMP, backendversion) VALUES (100, 6)")
        Next
        ' The scheduler on the second platform (ldbp=2), whose server is given the server name.
        NewLib(Mobile, Scheduler.Select(Function(s) If(s = "ldbp=1", "ldbp=2", s)).ToArray())
        Dim sServer As String
        Using oConn As New System.Data.Odbc.OdbcConnection("DSN=syncdb2;UID=sync;PWD=syncpw;")
            oConn.Open()
            ' The DataSource the driver reports for syncdb2 is the server name that the ldbp=2
            ' line is expected to carry in place of the DSN.
            sServer = oConn.DataSource
        End Using
        WithSelector(Sub(f)
                         ' The menu item is hidden; its handler is what it would run.
                         SelectRows(f, "mobile.sss", "scheduler.sss")
                         ' The handler is called directly, with the hidden item as sender; nothing
                         ' is shown.
                         Assert.Empty(Answering(Sub() f.mnuExecuteJS_Click(f.mnuExecuteJS, EventArgs.Empty)))
                         WaitFor(Function() ReadIfThere(Path.Combine(AppDir, "RunServer.log")).Contains("product="), "RunServer.bat")
                         ' Lines are sorted before comparing because their order isn't fixed here;
                         ' the ldbp=2 configuration gets dbtype=2 and the server name, while the
                         ' other keeps dsn=syncdb1 and dbtype=1.
                         Assert.Equal({"product=1028 dsn=" & sServer & " user=sync password=syncpw dbtype=2",
                                       "product=4009 dsn=syncdb1 user=sync password=syncpw dbtype=1", "start: 2 configuration(s)"},
                                      File.ReadAllLines(Path.Combine(AppDir, "RunServer.log")).OrderBy(Function(s) s))
                     End Sub)
    End Sub

    <Fact>
    Public Sub MergeAndSplit_RegistersThePublisherMarksBothDatabasesAndWritesTheFile()
        Sql("syncdb1", "DELETE FROM S3BCDETAILS")
        ' No publisher is set yet; the row 999 named Other belongs to 4009 as well.
        Sql("syncdb1", "INSERT INTO S3BCDETAILS (tableid, productID, BCname) VALUES (230, '4009', 'MSClient'), (999, '4009', 'Other')")
        Sql("syncdb2", "DELETE FROM S3BCDETAILS")
        Sql("syncdb2", "INSERT INTO S3BCDETAILS (tableid, productID, BCname) VALUES (203, '1028', 'SSClient')")
        NewLib(Mobile, Scheduler)
        WithSelector(Sub(f)
                         SelectRows(f, "mobile.sss", "scheduler.sss")
                         Dim sShown As List(Of String) =
                             Answering(Sub() f._tbNED_Button4.PerformClick(),
                                       Sub(w)
                                           ' The merge dialog is filled with the LDAP login, host,
                                           ' publisher name and port, then confirmed.
                                           Dim m As frmMergeAndSplit = DirectCast(w, frmMergeAndSplit)
                                           m.txt_ldapAdmin.Text = "cn=admin"
                                           m.txt_ldapPwd.Text = "ldappw"
                                           m.txtMnSHost.Text = "localhost"
                                           m.txtPublisherBusComp.Text = "PUB"
                                           m.txtpublisherBusPortNum.Text = "7001"
                                           m.cmdPublisherOK.PerformClick()
                                       End Sub,
                                       Click("OK"))
                         Assert.Equal({"Bus Component PUB created successfully!"}, sShown)
                         ' One registration is logged with what the dialog was given: PUB as type
                         ' 3 at localhost:7001 under cn=admin.
                         Assert.Equal("registered PUB (type 3) at socket://localhost:7001 as cn=admin", File.ReadAllLines(Path.Combine(AppDir, "MyLDAP.log")).Single())
                         ' Ordered by tableid, row 230 is marked PUB and row 999 stays unmarked.
                         Assert.Equal({"PUB", ""}, Sql("syncdb1", "SELECT publisherBC FROM S3BCDETAILS ORDER BY tableid"))
                         Assert.Equal({"PUB"}, Sql("syncdb2", "SELECT publisherBC FROM S3BCDETAILS"))
                         ' The merged file puts the 4009 configuration under [SMS] first and 1028
                         ' under [SS], each with autologin=1 even though both sources had 0.
                         Dim sLines As String() = LibFile("Default_M&S.sss")
                         Assert.Equal("[SMS]", sLines(0))
                         Dim iSS As Integer = Array.IndexOf(sLines, "[SS]")
                         Assert.Contains("SatelliteAppln=4009", sLines.Take(iSS))
                         Assert.Contains("autologin=1", sLines.Take(iSS))
                         Assert.Contains("SatelliteAppln=1028", sLines.Skip(iSS))
                         Assert.Contains("autologin=1", sLines.Skip(iSS))
                         ' Like other files that start with a section line, the new file shows
                         ' bold.
                         Assert.True(f.LVConfig.FindItemWithText("Default_M&S.sss").Font.Bold)
                     End Sub)
    End Sub

    <Fact>
    Public Sub MergeAndSplit_TwoConfigurationsOfOneApplicationAreRefused()
        NewLib(Scheduler, Config("other.sss", "1028", "syncdb2", LogSS, ""))
        WithSelector(Sub(f)
                         SelectRows(f, "scheduler.sss", "other.sss")
                         ' Both configurations are of 1028, so the merge is refused with one
                         ' message.
                         Dim sShown As List(Of String) = Answering(Sub() f._tbNED_Button4.PerformClick(), Click("OK"))
                         Assert.Equal({"invalid products for Merge and split"}, sShown)
                         ' Nothing is written for a refused pair.
                         Assert.False(File.Exists(Path.Combine(LibDir, "Default_M&S.sss")))

                         ' After a pair was taken (its dialog closed unused), an unknown product
                         ' that follows a known one in the list is refused too.
                         File.WriteAllLines(Path.Combine(LibDir, "mobile.sss"), Mobile.Skip(1))
                         f.mnuRefresh.PerformClick()
                         SelectRows(f, "mobile.sss", "scheduler.sss")
                         ' mobile.sss and scheduler.sss form a valid pair; the dialog is closed
                         ' unused and no message appears.
                         Assert.Empty(Answering(Sub() f._tbNED_Button4.PerformClick(), Sub(w) w.Close()))
                         ' These are the names other than mobile.sss, in list order; sPair(0) gets
                         ' the known 1028 configuration and sPair(1) the unknown 5555, so the
                         ' unknown one follows the known one.
                         Dim sPair As String() = f.LVConfig.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).Where(Function(n) n <> "mobile.sss").ToArray()
                         File.WriteAllLines(Path.Combine(LibDir, sPair(0)), Scheduler.Skip(1))
                         ' Config's first element is a file name, blank here and dropped by
                         ' Skip(1).
                         File.WriteAllLines(Path.Combine(LibDir, sPair(1)), Config("", "5555", "syncdb2", LogSS, "").Skip(1))
                         f.mnuRefresh.PerformClick()
                         SelectRows(f, sPair)
                         Assert.Equal({"invalid products for Merge and split"}, Answering(Sub() f._tbNED_Button4.PerformClick()))
                     End Sub)
    End Sub

    <Fact>
    Public Sub EditMergeAndSplit_LoadsEachSectionAndSavesItBack()
        ' The scheduler on the second platform (ldbp=2).
        NewLib(New String() {"mns.sss", "[SMS]"}.Concat(Mobile.Skip(1)).Concat({"[SS]"}).Concat(Scheduler.Skip(1).Select(Function(s) If(s = "ldbp=1", "ldbp=2", s))).ToArray())
        WithSelector(Sub(f)
                         SelectRows(f, "mns.sss")
                         Dim sLoaded As String() = Nothing
                         Dim bKeptOpen As Boolean
                         ' An OK refused for an empty web directory keeps the form and its edits open.
                         Dim sShown As List(Of String) =
                             Answering(Sub() f.mnuUpdate.PerformClick(),
                                       Sub(w)
                                           Dim e As frmEditConfigurationMergeSplit = DirectCast(w, frmEditConfigurationMergeSplit)
                                           ' Read before any edit: each section's dsn, the SS
                                           ' password shown decoded as syncpw, and the web
                                           ' directory from the configuration.
                                           sLoaded = {e.txtdsn_MS.Text, e.txtdsn_SS.Text, e.txtpassword_SS.Text, e.txtwebdirectory.Text}
                                           e.txtmachine_SS.Text = "dbhost2"
                                           ' An empty web directory gets the first OK refused;
                                           ' Visible is recorded before a valid directory is set
                                           ' and OK is pressed again.
                                           e.txtwebdirectory.Text = ""
                                           e.bOk.PerformClick()
                                           bKeptOpen = e.Visible
                                           e.txtwebdirectory.Text = AppDir
                                           e.bOk.PerformClick()
                                       End Sub,
                                       Click("OK"))
                         Assert.Equal({"Please enter the web directory."}, sShown)
                         Assert.True(bKeptOpen)
                         Assert.Equal({"syncdb1", "syncdb2", "syncpw", AppDir}, sLoaded)
                         Dim sLines As String() = LibFile("mns.sss")
                         Dim iSS As Integer = Array.IndexOf(sLines, "[SS]")
                         ' The edited machine name lands in the SS section, which keeps its
                         ' ldbp=2.
                         Assert.Contains("dbmachinename=dbhost2", sLines.Skip(iSS))
                         Assert.Contains("ldbp=2", sLines.Skip(iSS))
                         ' Auto Login is saved as the box shows it (off in both sections).
                         Assert.Contains("autologin=0", sLines.Take(iSS))
                         Assert.Contains("autologin=0", sLines.Skip(iSS))
                         ' The SMS section keeps its password encoded and keeps its dsn.
                         Assert.Contains("password=rxobqv", sLines.Take(iSS))
                         Assert.Contains("dsn=syncdb1", sLines.Take(iSS))
                     End Sub)
    End Sub

    <Fact>
    Public Sub ProfileStrings_MissingEntriesGiveTheDefaultAndAWriteAddsTheSection()
        ' A merge-and-split file with only an SMS section, holding a dsn.
        NewLib({"mns.sss", "[SMS]", "dsn=syncdb1"})
        Run(Sub()
                ' Points strConfigFileNameWithPath at mns.sss; the writes below also take it as
                ' their file.
                strConfigFileNameWithPath = Path.Combine(LibDir, "mns.sss")
                Dim e As frmEditConfigurationMergeSplit = Global.jalviDor.My.MyProject.Forms.frmEditConfigurationMergeSplit
                ' Section and key match regardless of case, so sms and DSN find dsn under [SMS]; a
                ' missing key or a missing section gives an empty string.
                Assert.Equal("syncdb1", e.GetAttributeValueFromSSS("sms", "DSN"))
                Assert.Equal("", e.GetAttributeValueFromSSS("SMS", "user"))
                Assert.Equal("", e.GetAttributeValueFromSSS("SS", "dsn"))
                ' WritePrivateProfileString returns nonzero on success; a key for a missing
                ' section adds that section at the end, and a new key goes at the end of its
                ' existing section, as the file asserted next shows.
                Assert.NotEqual(0, Kernel32.WritePrivateProfileString("SS", "dsn", "syncdb2", strConfigFileNameWithPath))
                Assert.NotEqual(0, Kernel32.WritePrivateProfileString("SMS", "user", "sync", strConfigFileNameWithPath))
                Assert.Equal({"[SMS]", "dsn=syncdb1", "user=sync", "[SS]", "dsn=syncdb2"}, LibFile("mns.sss"))
                ResetForms()
            End Sub)
    End Sub
End Class
