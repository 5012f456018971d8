' Stands in for the Windows kernel32 functions that jalviDor declared: the profile (INI file)
' functions and CreateProcessA / WaitForSingleObject / CloseHandle. Off Windows those Declares
' throw DllNotFoundException; this module, compiled into jalviDor, takes their names and the
' behaviour its callers rely on.
Option Strict Off
Option Explicit On
Imports System.IO

Module Kernel32

    Private Const WAIT_OBJECT_0 As Integer = 0
    Private Const WAIT_TIMEOUT As Integer = &H102
    Private Const WAIT_FAILED As Integer = -1

    Private oProcesses As New Dictionary(Of Integer, Process)
    Private iNextHandle As Integer = 4

    Private Function ReadIniLines(ByVal sFile As String) As List(Of String)
        If File.Exists(sFile) Then
            Return New List(Of String)(File.ReadAllLines(sFile))
        End If
        Return New List(Of String)
    End Function

    ''' <summary>Index of the "[section]" line (names compare without case), or -1.</summary>
    Private Function FindSection(ByVal oLines As List(Of String), ByVal sSection As String) As Integer
        Dim i As Integer
        For i = 0 To oLines.Count - 1
            If String.Equals(Trim(oLines(i)), "[" & Trim(sSection) & "]", StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>Index after the last line of the section whose header is at iHeader.</summary>
    Private Function SectionEnd(ByVal oLines As List(Of String), ByVal iHeader As Integer) As Integer
        Dim i As Integer = iHeader + 1
        While i < oLines.Count AndAlso Not Trim(oLines(i)).StartsWith("[")
            i = i + 1
        End While
        Return i
    End Function

    ''' <summary>Index of the key's line inside the section, or -1.</summary>
    Private Function FindKey(ByVal oLines As List(Of String), ByVal iHeader As Integer, ByVal sKey As String) As Integer
        Dim i, iPos As Integer
        For i = iHeader + 1 To SectionEnd(oLines, iHeader) - 1
            iPos = InStr(oLines(i), "=")
            If iPos > 0 AndAlso String.Equals(Trim(Left(oLines(i), iPos - 1)), Trim(sKey), StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Puts the key's value (or lpDefault when the file, section or key is missing) at the start
    ''' of the buffer, cut to nSize - 1 characters and ended by a null character; returns its length.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim oLines As List(Of String) = ReadIniLines(lpFileName)
        Dim sValue As String = lpDefault & ""
        Dim iHeader As Integer = FindSection(oLines, lpApplicationName)
        Dim iLine As Integer
        If iHeader >= 0 Then
            iLine = FindKey(oLines, iHeader, lpKeyName)
            If iLine >= 0 Then
                sValue = Trim(Mid(oLines(iLine), InStr(oLines(iLine), "=") + 1))
            End If
        End If
        If Len(sValue) > nSize - 1 Then sValue = Left(sValue, nSize - 1)
        lpReturnedString = sValue & vbNullChar & Mid(lpReturnedString, Len(sValue) + 2)
        Return Len(sValue)
    End Function

    ''' <summary>
    ''' Puts the section's lines into the buffer, each ended by a null character and the whole by a
    ''' second one; what does not fit in nSize characters is cut off. Returns the characters
    ''' written, without the closing null.
    ''' </summary>
    Public Function GetPrivateProfileSection(ByVal lpAppName As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim oLines As List(Of String) = ReadIniLines(lpFileName)
        Dim sSection As String = ""
        Dim iHeader As Integer = FindSection(oLines, lpAppName)
        Dim i As Integer
        If iHeader >= 0 Then
            For i = iHeader + 1 To SectionEnd(oLines, iHeader) - 1
                If Trim(oLines(i)) <> "" Then sSection = sSection & Trim(oLines(i)) & vbNullChar
            Next
        End If
        If Len(sSection) > nSize - 1 Then sSection = Left(sSection, nSize - 2) & vbNullChar
        lpReturnedString = sSection & vbNullChar & Mid(lpReturnedString, Len(sSection) + 2)
        Return Len(sSection)
    End Function

    ''' <summary>
    ''' Sets the key in the section, creating the file, the section (at the end of the file) and
    ''' the key (after the section's last line) as needed. Returns 0 when the file can't be written.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Try
            Dim oLines As List(Of String) = ReadIniLines(lpFileName)
            Dim iHeader As Integer = FindSection(oLines, lpApplicationName)
            Dim iLine As Integer
            If iHeader < 0 Then
                oLines.Add("[" & lpApplicationName & "]")
                iHeader = oLines.Count - 1
            End If
            iLine = FindKey(oLines, iHeader, lpKeyName)
            If iLine >= 0 Then
                oLines(iLine) = lpKeyName & "=" & lpString
            Else
                iLine = SectionEnd(oLines, iHeader)
                While iLine > iHeader + 1 AndAlso Trim(oLines(iLine - 1)) = ""
                    iLine = iLine - 1
                End While
                oLines.Insert(iLine, lpKeyName & "=" & lpString)
            End If
            File.WriteAllText(lpFileName, String.Join(vbCrLf, oLines.ToArray()) & vbCrLf)
            Return 1
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Starts the command line: its first word (or quoted part) is the program, found as the
    ''' system finds programs, the rest its arguments. Returns 0 when it can't be started.
    ''' </summary>
    Public Function CreateProcessA(ByVal lpApplicationName As Integer, ByVal lpCommandLine As String, ByVal lpProcessAttributes As Integer, ByVal lpThreadAttributes As Integer, ByVal bInheritHandles As Integer, ByVal dwCreationFlags As Integer, ByVal lpEnvironment As Integer, ByVal lpCurrentDirectory As Integer, ByRef lpStartupInfo As ShellProcess.STARTUPINFO, ByRef lpProcessInformation As ShellProcess.PROCESS_INFORMATION) As Integer
        Dim sLine As String = Trim(lpCommandLine)
        Dim sProgram, sArguments As String
        Dim iEnd As Integer
        If sLine.StartsWith("""") Then
            iEnd = sLine.IndexOf(""""c, 1)
            If iEnd < 0 Then iEnd = sLine.Length
            sProgram = Mid(sLine, 2, iEnd - 1)
            sArguments = Mid(sLine, iEnd + 2)
        Else
            iEnd = sLine.IndexOf(" "c)
            If iEnd < 0 Then iEnd = sLine.Length
            sProgram = Left(sLine, iEnd)
            sArguments = Mid(sLine, iEnd + 1)
        End If
        Try
            Dim oInfo As New ProcessStartInfo(sProgram, Trim(sArguments))
            oInfo.UseShellExecute = False
            Dim oProcess As Process = Process.Start(oInfo)
            lpProcessInformation.hProcess = iNextHandle
            lpProcessInformation.dwProcessID = oProcess.Id
            oProcesses.Add(iNextHandle, oProcess)
            iNextHandle = iNextHandle + 4
            Return 1
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Waits for the process of the handle to end, for dwMilliseconds or, with -1, without limit.
    ''' </summary>
    Public Function WaitForSingleObject(ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
        If Not oProcesses.ContainsKey(hHandle) Then Return WAIT_FAILED
        If dwMilliseconds = -1 Then
            oProcesses(hHandle).WaitForExit()
        ElseIf Not oProcesses(hHandle).WaitForExit(dwMilliseconds) Then
            Return WAIT_TIMEOUT
        End If
        Return WAIT_OBJECT_0
    End Function

    Public Function CloseHandle(ByVal hObject As Integer) As Integer
        If Not oProcesses.ContainsKey(hObject) Then Return 0
        oProcesses(hObject).Dispose()
        oProcesses.Remove(hObject)
        Return 1
    End Function

End Module
