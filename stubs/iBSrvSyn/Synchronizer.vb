' Stand-in for the synchronizer host iBSrvSyn.exe, which is not in the repo. It does the host's
' part for SynchronizerDataCopyLN and no more, in one pass:
'   iBSrvSyn.exe /F <configuration file, quoted or not> [/C SMS|SS]
' reads the configuration (key=value lines, or the given section of a merge-and-split INI file)
' into a Collection, decodes the password as jalviDor encodes it, sets the status callback, calls
' XMLToDBUpdate.Initalize, then applies each *.xml message file waiting in the folder
' "<configuration file>.inbox" (with /C, its subfolder named after the section), in name order,
' with UpdateDatabseFromXML. Applied files move to the inbox's "done" folder, the others to
' "failed". It logs to iBSrvSyn.log in the configuration's logdirectory (else beside the file).
' Exit code: 0 when every message was applied, 1 otherwise.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml

Module Synchronizer

    Function Main() As Integer
        Dim oMatch As Match = Regex.Match(Command(), "^\s*/F\s*""?(?<file>.+?)""?\s*(/C\s+(?<section>\S+))?\s*$")
        If Not oMatch.Success Then
            Console.Error.WriteLine("usage: iBSrvSyn.exe /F <configuration file> [/C SMS|SS]")
            Return 2
        End If
        Dim sConfigFile As String = Path.GetFullPath(oMatch.Groups("file").Value)
        Dim sSection As String = oMatch.Groups("section").Value

        Dim oConfig As Collection = ReadConfiguration(sConfigFile, sSection)
        g_LOGPATH = If(oConfig.Contains("logdirectory") AndAlso oConfig("logdirectory") <> "", oConfig("logdirectory"), Path.GetDirectoryName(sConfigFile))
        LOGFILENAME = "iBSrvSyn.log"

        Dim oUpdater As New XMLToDBUpdate
        If oConfig.Contains("password") Then
            Dim sPwd As String = oUpdater.EncodePWD(oConfig("password"))
            oConfig.Remove("password")
            oConfig.Add(sPwd, "password")
        End If
        g_oStatusCallBack = AddressOf StatusChanged

        Report("Starting for " & sConfigFile & If(sSection <> "", " section " & sSection, ""))
        If Not oUpdater.Initalize(oConfig) Then
            Report("Initalize failed; no message applied")
            Return 1
        End If

        Dim sInbox As String = sConfigFile & ".inbox"
        If sSection <> "" Then sInbox = Path.Combine(sInbox, sSection)
        Directory.CreateDirectory(sInbox)
        Dim iFailed As Integer = 0
        Dim sFiles() As String = Directory.GetFiles(sInbox, "*.xml")
        Array.Sort(sFiles, StringComparer.Ordinal)
        For Each sFile As String In sFiles
            Dim bApplied As Boolean = False
            Try
                Dim oXML As New XmlDocument
                oXML.Load(sFile)
                bApplied = oUpdater.UpdateDatabseFromXML(oXML)
            Catch ex As Exception
                Report("Error applying " & Path.GetFileName(sFile) & ": " & ex.Message)
            End Try
            Dim sTarget As String = Path.Combine(sInbox, If(bApplied, "done", "failed"))
            Directory.CreateDirectory(sTarget)
            File.Copy(sFile, Path.Combine(sTarget, Path.GetFileName(sFile)), True)
            File.Delete(sFile)
            Report(If(bApplied, "Applied ", "Failed ") & Path.GetFileName(sFile))
            If Not bApplied Then iFailed += 1
        Next
        Report("Done: " & sFiles.Length - iFailed & " applied, " & iFailed & " failed")
        Return If(iFailed = 0, 0, 1)
    End Function

    ' Key=value lines of the file, or of its [section] when one is given. Keys are case-insensitive;
    ' the first of a repeated key counts.
    Private Function ReadConfiguration(ByVal sFile As String, ByVal sSection As String) As Collection
        Dim oConfig As New Collection
        Dim bInSection As Boolean = (sSection = "")
        For Each sLine As String In File.ReadAllLines(sFile)
            sLine = Trim(sLine)
            If sLine.StartsWith("[") AndAlso sLine.EndsWith("]") Then
                bInSection = String.Equals(sLine.Substring(1, sLine.Length - 2).Trim(), sSection, StringComparison.OrdinalIgnoreCase)
            ElseIf bInSection AndAlso sLine.Contains("=") Then
                Dim sKey As String = sLine.Substring(0, sLine.IndexOf("=")).Trim()
                If Not oConfig.Contains(sKey) Then oConfig.Add(Trim(sLine.Substring(sLine.IndexOf("=") + 1)), sKey)
            End If
        Next
        Return oConfig
    End Function

    Private Sub StatusChanged(ByVal oStatus As Hashtable)
        For Each oEntry As DictionaryEntry In oStatus
            Report("Status " & oEntry.Key & " " & oEntry.Value)
        Next
    End Sub

    Private Sub Report(ByVal sMsg As String)
        Console.WriteLine(sMsg)
        WriteToLogFile(sMsg, 1)
    End Sub
End Module
