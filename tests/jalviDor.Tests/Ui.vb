Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: one thread owns every window the tests open; the program's folder and its lib
''' folder; the configuration selector opened on files a test writes; answers to the modal
''' windows the program opens.
''' </summary>
Friend Module Ui
    Private ReadOnly oWork As New BlockingCollection(Of Action)
    Private oThread As Thread

    Public ReadOnly AppDir As String = Path.GetDirectoryName(GetType(frmAbout).Assembly.Location)
    Public ReadOnly LibDir As String = Path.Combine(AppDir, "lib")

    ''' <summary>Runs the action on the window thread and waits for it.</summary>
    Public Sub Run(ByVal action As Action)
        SyncLock oWork
            If oThread Is Nothing Then
                oThread = New Thread(Sub()
                                         ' This thread's My.Application.Info would describe the program
                                         ' started (the test host); it is made to describe jalviDor.exe,
                                         ' whose folder holds lib.
                                         GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", BindingFlags.NonPublic Or BindingFlags.Instance) _
                                             .SetValue(Global.jalviDor.My.MyProject.Application, New ApplicationServices.AssemblyInfo(GetType(frmAbout).Assembly))
                                         ' As the start command does: the programs jalviDor starts are found
                                         ' beside it, and it runs in its folder.
                                         Environment.SetEnvironmentVariable("PATH", AppDir & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
                                         Environment.SetEnvironmentVariable("CLASSPATH", AppDir)
                                         Environment.CurrentDirectory = AppDir
                                         For Each oNext As Action In oWork.GetConsumingEnumerable()
                                             oNext()
                                         Next
                                     End Sub)
                oThread.IsBackground = True
                oThread.SetApartmentState(ApartmentState.STA)
                oThread.Start()
            End If
        End SyncLock
        Dim oError As Exception = Nothing
        Using oDone As New ManualResetEventSlim()
            oWork.Add(Sub()
                          Try
                              action()
                          Catch ex As Exception
                              oError = ex
                          Finally
                              oDone.Set()
                          End Try
                      End Sub)
            oDone.Wait()
        End Using
        If oError IsNot Nothing Then ExceptionDispatchInfo.Capture(oError).Throw()
    End Sub

    ''' <summary>Empties lib and writes the configuration files given as name, line, line, ...</summary>
    Public Sub NewLib(ParamArray files As String()())
        If Directory.Exists(LibDir) Then Directory.Delete(LibDir, True)
        Directory.CreateDirectory(LibDir)
        For Each oFile As String() In files
            File.WriteAllLines(Path.Combine(LibDir, oFile(0)), oFile.Skip(1).ToArray())
        Next
    End Sub

    Public Function LibFile(ByVal sName As String) As String()
        Return File.ReadAllLines(Path.Combine(LibDir, sName))
    End Function

    ''' <summary>
    ''' Opens the program's main window as it starts (splash, closed at once, then the list of
    ''' lib), runs the test on it and closes it.
    ''' </summary>
    Public Sub WithSelector(ByVal test As Action(Of frmConfigurationSelector))
        Run(Sub()
                Dim oForm As frmConfigurationSelector = Global.jalviDor.My.MyProject.Forms.frmConfigurationSelector
                Answering(Sub() oForm.Show(), Sub(oSplash) oSplash.Close())
                Try
                    test(oForm)
                Finally
                    ResetForms()
                End Try
            End Sub)
    End Sub

    ''' <summary>Drops the program's forms, so the next test starts on new ones (a used splash would
    ''' close on its old timer).</summary>
    Public Sub ResetForms()
        With Global.jalviDor.My.MyProject.Forms
            .frmConfigurationSelector = Nothing
            .frmSplash = Nothing
            .frmEditConfiguration = Nothing
            .frmEditConfigurationMergeSplit = Nothing
            .frmMergeAndSplit = Nothing
        End With
    End Sub

    ''' <summary>Makes the named rows the selection, as clicks do.</summary>
    Public Sub SelectRows(ByVal oForm As frmConfigurationSelector, ParamArray names As String())
        For Each oItem As ListViewItem In oForm.LVConfig.Items
            oItem.Selected = names.Contains(oItem.Text)
        Next
    End Sub

    ''' <summary>
    ''' Runs the action; each modal window it opens goes, in order, to the next answer (a window
    ''' beyond them is closed). Returns the texts of the message boxes shown.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim oAnswers As New Queue(Of Action(Of Form))(answers)
        Dim oSeen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim oTexts As New List(Of String)
        Dim oTimer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler oTimer.Tick,
            Sub()
                For Each oForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If oForm.Visible AndAlso oForm.Modal AndAlso oSeen.Add(oForm) Then
                        Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If oText IsNot Nothing Then oTexts.Add(CStr(oText.GetValue(oForm)))
                        Dim oAnswer As Action(Of Form) = If(oAnswers.Count > 0, oAnswers.Dequeue(), Sub(f) f.Close())
                        oForm.BeginInvoke(Sub() oAnswer(oForm))
                    End If
                Next
            End Sub
        oTimer.Start()
        Try
            action()
        Finally
            oTimer.Dispose()
        End Try
        Assert.True(oAnswers.Count = 0, "fewer windows opened than answers given; messages: " & String.Join(" | ", oTexts))
        Return oTexts
    End Function

    ''' <summary>Waits up to 30 seconds for a program started in the background to do its part.</summary>
    Public Sub WaitFor(ByVal bDone As Func(Of Boolean), ByVal sWhat As String)
        Dim dUntil As Date = Now.AddSeconds(30)
        While Not bDone()
            Assert.True(Now < dUntil, "timed out waiting for " & sWhat)
            Thread.Sleep(200)
        End While
    End Sub

    Public Function ReadIfThere(ByVal sFile As String) As String
        Return If(File.Exists(sFile), File.ReadAllText(sFile), "")
    End Function

    ''' <summary>
    ''' Runs SQL with ? parameters on one of the two test databases (DSNs syncdb1 and syncdb2 of
    ''' the odbc.ini that db/start-mariadb.sh writes) and returns the first column of the rows.
    ''' </summary>
    Public Function Sql(ByVal sDsn As String, ByVal sSql As String, ParamArray values As Object()) As List(Of String)
        Dim oRows As New List(Of String)
        Using oConn As New System.Data.Odbc.OdbcConnection("DSN=" & sDsn & ";UID=sync;PWD=syncpw;")
            oConn.Open()
            Using oCmd As System.Data.Odbc.OdbcCommand = oConn.CreateCommand()
                oCmd.CommandText = sSql
                For Each oValue As Object In values
                    oCmd.Parameters.AddWithValue("p" & oCmd.Parameters.Count, oValue)
                Next
                Using oReader As System.Data.Odbc.OdbcDataReader = oCmd.ExecuteReader()
                    While oReader.Read()
                        oRows.Add(Convert.ToString(oReader(0)))
                    End While
                End Using
            End Using
        End Using
        Return oRows
    End Function

    ''' <summary>Answer: click the button with this text.</summary>
    Public Function Click(ByVal sButton As String) As Action(Of Form)
        Return Sub(oForm) FindControls(Of Button)(oForm).First(Function(b) b.Text = sButton).PerformClick()
    End Function

    ''' <summary>Answer for an input box: type the text and click OK.</summary>
    Public Function Type(ByVal sText As String) As Action(Of Form)
        Return Sub(oForm)
                   FindControls(Of TextBox)(oForm).First().Text = sText
                   Click("OK")(oForm)
               End Sub
    End Function

    Public Function FindControls(Of T As Control)(ByVal oParent As Control) As List(Of T)
        Dim oFound As New List(Of T)
        For Each oChild As Control In oParent.Controls
            If TypeOf oChild Is T Then oFound.Add(DirectCast(oChild, T))
            oFound.AddRange(FindControls(Of T)(oChild))
        Next
        Return oFound
    End Function
End Module
