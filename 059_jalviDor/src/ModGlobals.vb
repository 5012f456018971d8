Option Strict Off
Option Explicit On
Imports System.IO

''' <summary>
''' Globals shared by the forms (product names, the current configuration file, the list rows and
''' the record of the file being edited) and the helpers they call.
''' </summary>
Module ModGlobals

    Public APPLICATION_NAME As String
    Public ProductName_EServiceRemote As String
    Public ProductName_EService As String
    Public ProductName_BSS As String
    Public New_Config_Title As String

    Public strDefaultLogPath As String
    Public strConfigFileParentFolder As String
    ' The current configuration: its file name as listed, and the same file with the lib folder.
    Public strConfigFileName As String
    Public strConfigFileNameWithPath As String
    ' True when the current file is a merge-and-split file (shown bold in the list).
    Public bMnSFileSelected As Boolean

    Public strCommand As String

    Public Enum enumCommads
        Command_Save
    End Enum

    ''' <summary>
    ''' What FillListView reads from one listed file. Slot n belongs to list row n - 1.
    ''' </summary>
    Public Structure ConfigArgs
        Dim sFilename As String
        Dim iProductID As Short
        Dim sDsn As String
        Dim sUser As String
        Dim sPwd As String
        Dim sDBmachine As String
        Dim iDBtype As Short
    End Structure

    Public argsArray() As ConfigArgs

    ''' <summary>
    ''' The values of the configuration being edited, as they were loaded, in the file's form.
    ''' </summary>
    Public Structure ConfigValues
        Dim SatelliteAppln As String
        Dim ldbp As String
        Dim dsn As String
        Dim database As String
        Dim DBMachineName As String
        Dim user As String
        Dim password As String
        Dim savepass As String
        Dim autologin As String
        Dim owbuscomponent As String
        Dim ImplimentationType As String
        Dim logdirectory As String
        Dim webdirectory As String
        Dim currenttable As String
        Dim gridcols As String
        Dim paneratio As String
        Dim screen As String
        Dim tablequeuetimer As String
        Dim Timer_Renamed As String
        Dim batchSize As String
        Dim Delay As String
    End Structure

    Public PC As ConfigValues

    ''' <summary>
    ''' The text of an SLBL key from the project's string resources.
    ''' </summary>
    Public Function GetI18NString(ByVal strKey As String) As String
        GetI18NString = My.Resources.ResourceManager.GetString(strKey, My.Resources.Culture)
    End Function

    ''' <summary>
    ''' XOR with a one-character code, so the same routine encodes and decodes.
    ''' </summary>
    Public Function EncodePWD(ByVal sInputString As String) As String
        Dim i As Integer
        EncodePWD = ""
        For i = 1 To Len(sInputString)
            EncodePWD = EncodePWD & Chr(Asc(Mid(sInputString, i, 1)) Xor 1)
        Next i
    End Function

    Public Function DecodePWD(ByVal sInputString As String) As String
        DecodePWD = EncodePWD(sInputString)
    End Function

    ''' <summary>
    ''' Configuration files are the ones with the .sss extension.
    ''' </summary>
    Public Function isBSSFile(ByVal strFile As String) As Boolean
        isBSSFile = (LCase(Path.GetExtension(strFile)) = ".sss")
    End Function

    ''' <summary>
    ''' The file name for a typed configuration name: the name itself, with .sss added when it
    ''' has not got it.
    ''' </summary>
    Public Function BuildBSSFileName(ByVal strName As String) As String
        strName = Trim(strName)
        If isBSSFile(strName) Then
            BuildBSSFileName = strName
        Else
            BuildBSSFileName = strName & ".sss"
        End If
    End Function

    ''' <summary>
    ''' Asks for the name of a new configuration and sets the path in the lib folder. False when
    ''' no name is given.
    ''' </summary>
    Public Function GetConfigFileNameWithPath(ByRef strPath As String) As Boolean
        Dim strName As String
        strName = InputBox(GetI18NString("SLBL0351"), APPLICATION_NAME, strConfigFileName)
        If Len(Trim(strName)) = 0 Then
            Return False
        End If
        strConfigFileName = BuildBSSFileName(strName)
        strPath = strConfigFileParentFolder & "\" & strConfigFileName
        Return True
    End Function

    ''' <summary>
    ''' The configuration editor's caption and its Save and Cancel buttons carry their SLBL key
    ''' in Tag.
    ''' </summary>
    Public Sub SetI18NLabel_frmEditConf()
        With frmEditConfiguration
            .Text = GetI18NString(.Tag)
            .cmdOK.Text = GetI18NString(.cmdOK.Tag)
            .cmdCancel.Text = GetI18NString(.cmdCancel.Tag)
        End With
    End Sub

End Module
