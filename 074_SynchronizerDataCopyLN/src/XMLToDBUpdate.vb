' Reads XML messages and applies them to relational tables through ODBC, using mapping rows loaded
' once from the database. Initalize must run first: it takes the settings collection, opens
' g_Connection, picks the statement delimiter and implementation type, and fills the shared
' mapping, primary-key and duplicate-field collections. UpdateDatabseFromXML then records the
' ControlArea values in class and global state, and ParseDataArea walks each record node
' recursively through ProcessRecordNode, which turns leaf elements into TABLEDATA entries keyed by
' BDE name, field and row number. MakeSQL turns each run of entries sharing a row number into an
' insert-or-update or a delete, and ExecuteSQLCommands runs them. For the final batch
' UpdateTableFlags removes rows still marked upd_flag 1 and reports status; for g_CurrentAppln
' 4009 the entries are also written out as per-table change XML files.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.Odbc
Imports System.Xml
Public Class XMLToDBUpdate
    'Groups control area fields
    Private oControlArea As Collection

    'stores the BDE name being processed at a given time
    Private sCurrentBDE As String

    ''' <summary>
    ''' Appended by MakeSQL and UpdateTableFlags to the statements they build; Initalize sets it to
    ''' ";" for ORACLE and "" for any other database type.
    ''' </summary>
    Private sOracleDelimitor As String

    Private oUIMessageHandler As Object

    'So that we dont have to keep opening the file
    Private oSSSFileCollection As Collection

#Region "Public Methods"

    ''' <summary>
    ''' Returns True only when every setting was read, the connection opened and the mapping
    ''' collections were built; a key missing from oSSSFile makes the Collection lookup throw, which
    ''' is logged with the last checkpoint and leaves the result False. Must run before
    ''' UpdateDatabseFromXML, since MakeSQL, ParseToDBField and the tstables updates all rely on the
    ''' globals set here.
    ''' </summary>
    Public Function Initalize(ByVal oSSSFile As Collection) As Boolean
        Dim sDSN As String = ""
        Dim sUserName As String = ""
        Dim sPwd As String = ""
        Dim sUserDetail As String = ""
        Dim bFlag As Boolean = False
        Dim sTempUserName As String = ""

        Dim sTempPWD As String = ""
        Dim sCheckPoint As String = ""

        sCheckPoint = ""

        Initalize = False
        Try
            m_LogLevel = 1

            sCheckPoint = "Reading the SSS file..."
            oSSSFileCollection = oSSSFile
            sDSN = oSSSFile("dsn")
            sUserName = oSSSFile("user")
            sPwd = oSSSFile("password")
            'Webdirectory path
            g_WebDirectoryPath = oSSSFile("webdirectory")
            ' Integer.Parse throws on a non-numeric ldbp value, ending initialisation through the
            ' Catch below; the number is compared with DB_TYPE everywhere else in the class to
            ' choose ORACLE or MSSQL syntax.
            g_DatabaseType = Integer.Parse(CStr(oSSSFile("ldbp")))
            g_CurrentAppln = CInt(oSSSFile("SatelliteAppln"))

            sCheckPoint = "getting connection..."
            ' This connection is used by every query and statement of the class except
            ' BuildEnumCollection, which opens its own.
            g_Connection = OpenDatabaseConnection(sDSN, sUserName, sPwd)

            ' Oracle statements inside a PL/SQL block each need ";", and one sent alone must not
            ' end with it; SQL Server statements need none.
            If (g_DatabaseType = DB_TYPE.ORACLE) Then
                sOracleDelimitor = ";"

            Else
                sOracleDelimitor = ""
            End If
            'Implementation type

            If oSSSFile("implementationtype") = "0" Then
                iImplimentationType = General.IMPLIMENTATIONTYPE.BOLBOR
            Else
                iImplimentationType = General.IMPLIMENTATIONTYPE.BSTUDIO
            End If

            'Next when connection is null
            If g_Connection Is Nothing Then
                General.WriteToLogFile("Connection with database failed. cannot not proceed further", 1, False, False)
                Exit Function
            End If

            ' Needs the open connection; when tsparameters returns no row, GetCompanyNumber yields
            ' "0" and the web directory becomes the configured path followed by \0.
            g_CompanyNumber = GetCompanyNumber()

            'Append company to the webdirectory path
            g_WebDirectoryPath = g_WebDirectoryPath & "\" & g_CompanyNumber

            sCheckPoint = "building the filed and enum collection"
            ' Loads the mapping, key and duplicate-field collections once; every later message is
            ' converted with them.
            If BuildFieldAndEnumCollection() = False Then
                General.WriteToLogFile("BuildFieldAndEnumCollection() failed. cannot not proceed further", 1, False, False)
                Exit Function
            End If

            'All good!
            Initalize = True

        Catch ex As Exception
            General.WriteToLogFile("Error in Initalize at " & sCheckPoint & " " & ex.Message, 1, False, False)
        End Try

    End Function

    ''' <summary>
    ''' Handles one XML message: ControlArea is read into oControlArea, then ParseDataArea maps,
    ''' writes and flags the DataArea records. Returns True only when ParseDataArea does; any
    ''' exception that reaches here, such as a missing eventEntity, is logged with the checkpoint
    ''' and yields False.
    ''' </summary>
    Public Function UpdateDatabseFromXML(ByVal oXML As XmlDocument) As Boolean
        Dim oControlAreaColl As Collection
        UpdateDatabseFromXML = False
        Dim sCheckPoint As String
        sCheckPoint = ""


        Try
            'Initialize collections
            oControlArea = New Collection

            'First fill the Control area field collection
            sCheckPoint = "Reading control area"
            ' Also sets sCurrentBDE and g_BDEActionTaken, which every later step reads.
            BuildControlAreaCollection(oXML, oControlArea)

            sCheckPoint = "checking update flag"
            If getControlAreaAttribute("eventAction") = "list" Then
            End If

            sCheckPoint = "parsing data area"
            If ParseDataArea(oXML, oControlArea) = True Then
                UpdateDatabseFromXML = True
            End If

        Catch ex As Exception
            General.WriteToLogFile("Error in UpdateDatabseFromXML at " & sCheckPoint & " " & ex.Message, 1, False, False)
        End Try
    End Function

    ''' <summary>
    ''' Copies each child element of the root's ControlArea into ControlAreaColl, keyed by element
    ''' name with its inner text as value. The collection is cleared first, so only the current
    ''' message's values remain; a repeated element name makes Add throw, which is logged and leaves
    ''' the result False. No return type is declared, so the Boolean is returned as an Object.
    ''' </summary>
    Public Function BuildControlAreaCollection(ByVal oXMLDoc As XmlDocument, ByRef ControlAreaColl As Collection)

        Dim oControlAreaNode As XmlNode
        Dim sFieldName As String = ""
        Dim sFieldValue As String = ""
        Dim sCheckPoint As String = ""
        Dim sAppln As String = ""
        BuildControlAreaCollection = False

        Try
            sCheckPoint = "Clearing collection"
            ControlAreaColl.Clear()

            sCheckPoint = "for Each Node Loop"
            ' SelectSingleNode gives Nothing when the root has no ControlArea child, and reading
            ' ChildNodes then throws into the Catch.
            For Each oControlAreaNode In oXMLDoc.DocumentElement.SelectSingleNode("ControlArea").ChildNodes
                sFieldName = oControlAreaNode.Name
                sFieldValue = oControlAreaNode.InnerText
                ' eventEntity names the record elements in DataArea and drives the per-entity
                ' special cases; eventAction, tested elsewhere against create, change, delete and
                ' list, steers delete handling in MakeSQL and STATUS in change files.
                Select Case sFieldName
                    Case "eventEntity"
                        sCurrentBDE = sFieldValue
                    Case "eventAction"
                        g_BDEActionTaken = sFieldValue
                End Select

                ' Collection keys are compared without regard to case, so a lookup of eventaction
                ' finds the eventAction value.
                ControlAreaColl.Add(sFieldValue, sFieldName)

            Next

            BuildControlAreaCollection = True
            sCheckPoint = " Finished BuildControlAreaCollection "

        Catch ex As Exception
            General.WriteToLogFile("Error in BuildControlAreaCollection at " & sCheckPoint & " " & ex.Message, 1, False, False)
        End Try

    End Function

    ''' <summary>
    ''' Returns the text stored under sAttribute, or "" after logging an error when the key is
    ''' absent or no message has been loaded; ParseDataArea relies on this for an absent
    ''' eventHasMoreBatches, which therefore also writes an error line to the log.
    ''' </summary>
    Public Function getControlAreaAttribute(ByVal sAttribute As String) As String
        getControlAreaAttribute = ""
        Dim sCheckPoint As String = ""
        Try
            sCheckPoint = "getting attribute "
            Return oControlArea(sAttribute)


        Catch ex As Exception
            General.WriteToLogFile("Error in getControlAreaAttribute at " & sCheckPoint & " " & ex.Message, 1, False, False)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Runs every record node of the entity, builds and executes the SQL and then updates the
    ''' bookkeeping tables. All record nodes add into one TABLEDATA collection, and iRowPointer is
    ''' shared across them so row numbers never repeat within a message: a first record with two
    ''' nested child records takes rows 1 to 3, and the next top-level record starts at 4.
    ''' </summary>
    Public Function ParseDataArea(ByVal oXMLDoc As XmlDocument, _
                                  ByVal ControlAreaColl As Collection) As Boolean

        Dim oNode As XmlNode
        Dim iRowPointer As Integer

        Dim oSubControlAreaNodeList As XmlNodeList
        Dim oFieldCollection As Collection
        Dim sCheckPoint As String = ""
        ParseDataArea = False
        ' Read before the Try, so a message without eventEntity throws out to
        ' UpdateDatabseFromXML, which logs it.
        Dim sEvenEntity As String = ControlAreaColl("eventEntity")

        Try
            sCheckPoint = "getting the Nodelist"
            'Parse for each collection node in the dataarea
            oSubControlAreaNodeList = oXMLDoc.DocumentElement("DataArea").SelectNodes(sEvenEntity)

            oFieldCollection = New Collection

            sCheckPoint = "For each Node..."
            'For each node in Contractline in dataarea
            Dim oNewFieldColl As New Collection
            For Each oNode In oSubControlAreaNodeList
                iRowPointer += 1 'Increment first since we expect this as index 1 (and not 0 )

                ' iRowPointer is passed by reference, so nested records advance it and the next
                ' top-level record continues after them; ParseDataArea holds the latest call's
                ' result.
                ParseDataArea = ProcessRecordNode(oNode, oNewFieldColl, iRowPointer)
            Next

            ' When the entity has no record nodes the loop never runs, the result is still False
            ' and the method leaves here with this same log line.
            If ParseDataArea = False Then
                General.WriteToLogFile("Exiting ParseDataArea --- ProcessRecordNode failed", 1, False, False)
                Exit Function
            End If

            ' Reached when every leaf was unmapped, had a blank DB field name or mapped to
            ' NOT_IMPLEMENTED; no SQL is built and the bookkeeping updates below are skipped.
            If oNewFieldColl.Count = 0 Then
                General.WriteToLogFile("Exiting ParseDataArea --- FieldCollection is empty", 1, False, False)
                Exit Function
            End If

            'Make the sql statement by comparing the fieldnames and incrementing the rowpointer
            oFieldCollection = MakeSQL(oNewFieldColl)

            'Write the change data XML SIR 21822
            If (g_CurrentAppln = 4009 And g_BDEActionTaken <> "list") Then
                ' Written before the SQL runs and regardless of its outcome; list actions produce
                ' no change file.
                WriteChangeDataXMLForMobileService(oNewFieldColl, 1)
            End If


            'COL of cmd to SQL TBL
            If ExecuteSQLCommands(oFieldCollection) = True Then
                ParseDataArea = True
            End If

            ' An absent eventHasMoreBatches, for which the lookup returns "", or an empty one runs
            ' UpdateTableFlags, which deletes rows still flagged upd_flag 1, stamps tstables and
            ' sends the status callback; any other value only stamps tstables. Either branch runs
            ' whether or not the statements succeeded.
            If getControlAreaAttribute("eventHasMoreBatches") = "" Then
                UpdateTableFlags()
            Else
                '<ControlArea><eventHasMoreBatches>
                'means not present => so last batch
                UpdateTstables(False)
            End If

        Catch ex As Exception
            General.WriteToLogFile("Error in ParseDataArea at " & sCheckPoint & " " & ex.Message, 1, False, False)
        End Try

    End Function

    'Processes each Contract or Contractline or service Contract or serivce Contract line, etc.
    Public Function ProcessRecordNode(ByVal oNode As XmlNode, _
                                      ByRef oFieldCollection As Collection, _
                                      ByRef iRowPointer As Integer, _
                                      Optional ByRef oPK As Collection = Nothing) As Boolean

        ' Maps one record element and, recursively, its nested records into oFieldCollection. Leaf
        ' children become TABLEDATA entries keyed as BDE name, field and row number; PK and REFKey
        ' fields are gathered in oFieldcoll and handed to each nested record as its parent keys.
        ' Nested records get their own row number unless MergeChildrenToParent holds, in which
        ' case their leaves join the parent's row and the gathered keys return to the caller
        ' through oPK. Returns False on a mapping failure or exception, and also for a Nothing
        ' node, which is not logged.
        Dim oSingleNode As XmlNode
        Dim oTempTable As New MAPPINGSCHEMA
        Dim oTempTableData As New TABLEDATA
        Dim oTableData As TABLEDATA
        Dim oChildPK As TABLEDATA
        Dim bRetVal As Boolean
        Dim sBDEName As String = ""
        Dim sBDEFieldName As String = ""
        Dim sCheckPoint As String = ""
        Dim sKey As String = ""

        Dim sParentName As String = ""
        Dim sCostType As String = ""

        Dim sDBFieldName As String = ""
        Dim sDBFieldValue As String = ""
        Dim sDBTableName As String = ""

        Dim oFieldcoll As Collection
        Dim sActionType As String = ""
        Dim IsPK As Field_Type = Field_Type.NONE
        Dim sUnFormattedValue As String = ""
        Dim bIsRecordElement As Boolean = False
        Dim sCollectionKey As String = ""
        Dim iPKIndex As Integer

        Dim iRetVal As Integer = 0 ' variable to store return val

        If oNode Is Nothing Then
            Exit Function
        End If

        Try
            sCheckPoint = "for each node.."
            oFieldcoll = New Collection

            'Fill parent PK
            If Not oPK Is Nothing Then
                ' get the parents primary key for multipart table
                For iPKIndex = 1 To oPK.Count
                    oTableData = oPK(iPKIndex)
                    ' Parent key entries are keyed by DB field name here, so a name passed in
                    ' twice is kept once.
                    If Not oFieldcoll.Contains(oTableData.DBFieldName) Then
                        oFieldcoll.Add(oPK(iPKIndex), oTableData.DBFieldName)
                    End If
                Next
            End If

            'Get Action Type.
            If (oNode.Attributes.Count > 0) Then
                ' A node that has attributes must carry actionType, or the lookup returns Nothing,
                ' reading InnerText throws and the record fails; a node without attributes keeps
                ' an empty action, and MakeSQL then follows g_BDEActionTaken alone.
                sActionType = oNode.Attributes("actionType").InnerText
            End If

            For Each oSingleNode In oNode.ChildNodes
                'Process all Child Tags
                sCheckPoint = " Parsing " & oSingleNode.Name
                ' oSingleNode is a child of oNode, so this is always oNode's own name, which
                ' serves as the BDE name in mapping and collection keys.
                sParentName = oSingleNode.ParentNode.Name

                'cost type is attribute instead of field
                If sParentName = "ResourceLine" Then
                    ' ResourceLine fields are mapped per cost type, so the record's costType text
                    ' is appended, giving mapping keys such as ResourceLinetool_<field>; a
                    ' ResourceLine without costType throws and fails the record.
                    sCostType = oNode.SelectSingleNode("costType").InnerText
                    sParentName = sParentName & sCostType
                End If

                ' Only elements without element children are treated as fields in this pass;
                ' nested records are handled by the second loop.
                If oSingleNode.SelectNodes("*").Count = 0 Then
                    'Process all the fields
                    sBDEFieldName = oSingleNode.Name
                    ' Here sBDEName holds the field's text, which is passed on as the value to
                    ' convert.
                    sBDEName = oSingleNode.InnerText
                    oTempTableData.RowPointer = iRowPointer
                    oTempTableData.FieldName = sBDEFieldName
                    oTempTableData.FieldValue = sBDEName

                    sCheckPoint = " calling ParseToDBField()"
                    ' Looks up the mapping under <parent>_<field> and converts the text to a SQL
                    ' literal; a conversion error, such as an unknown enum name or a non-numeric
                    ' Number, comes back as False and fails the whole record.
                    bRetVal = ParseToDBField(sParentName, sBDEFieldName, sBDEName, sDBFieldName, sDBFieldValue, sDBTableName, IsPK, sUnFormattedValue)
                    If bRetVal = False Then
                        'Cant log this! sDBFieldValue
                        sCheckPoint = oSingleNode.InnerXml
                        General.WriteToLogFile("Error in ParseToDBField at " & sCheckPoint, 1, False, False)
                        Return False
                    End If

                    ' Fields whose lookup produced a blank DB field name are not written,
                    ' de-duplicated or gathered as keys.
                    If Len(Trim(sDBFieldName)) > 0 Then
                        'Copy BDE and DB key and values
                        With oTempTableData
                            .BDEName = sParentName
                            .BDEFieldName = sBDEFieldName
                            .DBFieldName = sDBFieldName
                            .DBFieldValue = sDBFieldValue
                            .DBIsPKKey = IsPK
                            .DBTableName = sDBTableName
                            .BDEActionType = sActionType
                            .DBFieldActualValue = sUnFormattedValue
                        End With

                        ' Entries mapped to the NOT_IMPLEMENTED table stay out of the statement
                        ' collection but still take part in duplicate-field handling and key
                        ' gathering below.
                        If oTempTableData.DBTableName <> "NOT_IMPLEMENTED" Then
                            ' prepare a collection key and check if the field is already present in the collection
                            sCollectionKey = sParentName + "_" + sBDEFieldName + "_" + CStr(iRowPointer)
                            ' A field repeated within the same record keeps its first value.
                            If Not oFieldCollection.Contains(sCollectionKey) Then

                                oFieldCollection.Add(oTempTableData, sCollectionKey)
                            End If


                        End If

                        'SIR-20671 : If any duplicate field

                        oFieldCollection = FillDuplicateFieldifAny(oTempTableData, oFieldCollection)

                        'processing Service Item - SIR 19216
                        If sCurrentBDE = "SerializedServiceItem" And sBDEFieldName = "item" Then
                            sCheckPoint = "SItem special case"
                            ' For SerializedServiceItem the item field is also added as a non-key
                            ' ITEM column under the key <parent>_crob_<row>.
                            sCollectionKey = sParentName + "_crob_" + CStr(iRowPointer)
                            If Not oFieldCollection.Contains(sCollectionKey) Then
                                oTempTableData.DBIsPKKey = Field_Type.NONE
                                oTempTableData.DBFieldName = "ITEM"
                                oFieldCollection.Add(oTempTableData, sCollectionKey)
                            End If
                        End If

                        'Fill in the PK Collection
                        If IsPK = Field_Type.PK Or IsPK = Field_Type.REFKey Then
                            ' Only PK and REFKey fields are gathered, to be passed to nested
                            ' records as their parent keys.
                            sCheckPoint = " adding to PK coll"

                            'Add to parent Primary Key
                            If MergeChildrenToParent() Then

                                'Only add the field to PK list if it is not already there
                                'It will fail if both DBFieldname and fieldvalue are same
                                If Not oFieldcoll.Contains(oTempTableData.DBFieldName) Then

                                    ' In merge mode entries are keyed by DB field name, so a key
                                    ' that also comes back from a nested record through oPK is
                                    ' held once.
                                    oFieldcoll.Add(oTempTableData, oTempTableData.DBFieldName)

                                End If
                            Else
                                ' Added without a key, so the same DB field may appear more than
                                ' once; AddParentPrimaryKeysToChild later skips any whose child
                                ' key is already present.
                                oFieldcoll.Add(oTempTableData, Nothing)
                            End If
                        End If

                    End If
                End If
            Next

            ' Second pass over the same children: nested records are processed only after all of
            ' this record's fields, so this row's entries stay together in the collection before
            ' any child row, which MakeSQL needs.
            For Each oSingleNode In oNode.ChildNodes
                bIsRecordElement = True ' Re-set it back so that this node gets processed
                'If child count is > 0 then process child node
                If Not ExcludeChildNodeProcess() And oSingleNode.SelectNodes("*").Count <> 0 Then
                    sCheckPoint = " Processing child"


                    'if child is merged to parent we will not increment or decrement anything
                    'We want to comare fields and nut row pointer
                    If MergeChildrenToParent() = False Then

                        'We want to increment rowpointer only if we are dealing with
                        'different BDEnames
                        '(Different tables and yes even when dealing with initial and
                        'complete anything!)
                        iRowPointer += 1

                        sCheckPoint = " Not merge to parent"
                    End If

                    sBDEName = oSingleNode.Name
                    sCheckPoint = " sBDEname = " & sBDEName

                    Select Case sBDEName

                        Case "ResourceLine"
                            ' Nested ResourceLine records are named by cost type too; tool and
                            ' subcon lines are not processed, so their fields produce no
                            ' statements.
                            sCostType = oSingleNode.SelectSingleNode("costType").InnerText
                            sBDEName = sBDEName & sCostType
                            If sCostType = "tool" Or sCostType = "subcon" Then
                                bIsRecordElement = False
                            End If

                    End Select

                    'Only for record nodes call ProcessRecordNode()
                    'SIR 20557 also add BDEName to prev tag
                    If bIsRecordElement = True Then
                        'Add parent pk
                        If MergeChildrenToParent() = False Then

                            'Add the parent primary key.
                            AddParentPrimaryKeysToChild(sBDEName, oFieldcoll, iRowPointer, oFieldCollection)

                        End If

                        sCheckPoint = " calling ProcessRecordNode()"
                        ' The nested record receives this record's key entries as oPK; those keys
                        ' were just copied into oFieldCollection under the child's name and row
                        ' number, where PrepareWhereCondition looks for them when building the
                        ' child's WHERE clause.
                        ProcessRecordNode(oSingleNode, oFieldCollection, iRowPointer, oFieldcoll)
                    End If

                End If
            Next

            ProcessRecordNode = True
            If MergeChildrenToParent() Then
                ' In merge mode the caller's oPK is replaced by this record's gathered keys, which
                ' include the ones it passed in.
                oPK = oFieldcoll
            End If
        Catch ex As Exception
            General.WriteToLogFile("Error in ProcessRecordNode at " & sCheckPoint & " " & ex.Message, 1, False, False)
            ProcessRecordNode = False
        End Try

    End Function

    ''' <summary>
    ''' Resolves one BDE field through g_MappingSchemaColl and returns by reference the DB field,
    ''' table, key type and SQL-ready value, plus the unformatted value used for change files. The
    ''' value is converted by the mapping's sBDEDataType, not its sDataType. On any exception,
    ''' including conversion errors raised by ParseValueByDataType, the name and value are cleared
    ''' and False is returned.
    ''' </summary>
    Private Function ParseToDBField(ByVal sBDEName As String, _
                                    ByVal sFieldName As String, _
                                    ByVal sFieldValue As String, _
                                    ByRef sDBFieldName As String, _
                                    ByRef sDBFieldValue As String, _
                                    ByRef sDBTableName As String, _
                                    ByRef bIsPKKey As Field_Type, _
                                    ByRef sUnformattedValue As String) As Boolean

        Dim sCheckPoint As String = ""
        Dim oMapping As New MAPPINGSCHEMA
        Dim sKey As String = ""

        Try
            sCheckPoint = "getting the mapping schema for " & sBDEName & "_" & sFieldName
            sKey = sBDEName & "_" & sFieldName
            ' When the key is missing, the values below come from the new MAPPINGSCHEMA created
            ' above rather than from a mapping row.
            If g_MappingSchemaColl.Contains(sKey) Then
                oMapping = g_MappingSchemaColl.Item(sKey)
            End If

            sDBFieldName = oMapping.DBFieldName
            bIsPKKey = oMapping.DBIsPKKey
            sDBTableName = oMapping.DBTableName
            sDBFieldValue = ParseValueByDataType(sDBFieldName, sFieldValue, oMapping.sBDEDataType, oMapping.oEnum, sUnformattedValue)

            ParseToDBField = True

        Catch ex As Exception
            General.WriteToLogFile("Error in ParseToDBField at " & sCheckPoint & " " & ex.Message, 1, False, False)
            sDBFieldValue = ""
            sDBFieldName = ""
            ParseToDBField = False
        End Try

    End Function

    'Makes insert and delete SQL statments as well as the where clause if required
    Public Function MakeSQL(ByVal oFieldsCollection As Collection) As Collection

        ' Walks the entries in collection order and starts a new statement whenever RowPointer
        ' changes, so each row's entries must be contiguous, as ProcessRecordNode adds them. Each
        ' finished row becomes one CMDSQL: for delete actions only a DELETE with its WHERE clause,
        ' otherwise a DELETE, UPDATE, INSERT and row-count SELECT that ExecuteSQLCommands wraps in
        ' an insert-or-update block. Returns an empty collection for no entries and Nothing after
        ' an exception.
        Dim oSQLCollection As New Collection
        Dim iField As Integer
        Dim bIsNewSQL As Boolean
        Dim iRowCount As Integer
        Dim oTempTableData As New TABLEDATA

        Dim sBDEName As String = ""
        Dim sCheckPoint As String = ""
        Dim sTableName As String
        Dim sInsertSQLFields As String = ""
        Dim sInsertSQLValues As String = ""
        Dim sFieldName As String
        Dim sFieldValue As String
        Dim sUpdateSQL As String = ""
        Dim sDeleteSQL As String = ""
        Dim sSelectSQL As String
        Dim sWhereSQL As String = ""
        Dim sTempSQL As String = ""
        Dim sCmdDelete As String = ""

        Dim sSelectStmt As String = ""
        Dim sRowActionType As String = ""
        Dim oSQLCmd As New CMDSQL
        MakeSQL = oSQLCollection

        If oFieldsCollection.Count = 0 Then Exit Function

        ' Zero means no row has been seen yet, so the first entry does not close a statement; row
        ' numbers start at 1.
        iRowCount = 0 ' Initialize iRowCount instead of 1
        bIsNewSQL = True

        Try

            For iField = 1 To oFieldsCollection.Count
                oTempTableData = oFieldsCollection(iField)
                sFieldName = oTempTableData.DBFieldName
                sFieldValue = oTempTableData.DBFieldValue

                If iRowCount <> oTempTableData.RowPointer And iRowCount <> 0 Then
                    'New SQL statment
                    sCheckPoint = "closing sql stmt and adding to collection"
                    ' Each appended field already left a trailing comma, so upd_flag closes the
                    ' lists and every written row carries upd_flag 0. Example: A=1 and B=N'x' in
                    ' table T give INSERT INTO T(A,B,upd_flag) Values(1,N'x',0) and UPDATE T SET A
                    ' = 1,B = N'x',upd_flag=0; for g_CurrentAppln 4009 a COMP column with the
                    ' company number comes first in the INSERT.
                    sInsertSQLFields = sInsertSQLFields & "upd_flag)"
                    sInsertSQLValues = sInsertSQLValues & "0)"
                    sUpdateSQL = sUpdateSQL & "upd_flag=0 "


                    ' sBDEName, sTempSQL and sRowActionType still hold the values of the row being
                    ' closed here, because they are reassigned only after this block.
                    sWhereSQL = PrepareWhereCondition(sBDEName, sTempSQL, iRowCount, oFieldsCollection, sSelectStmt)

                    oSQLCmd.eType = ""

                    ' A delete message, or a row whose own action is delete, gets only the DELETE;
                    ' the other texts are emptied so ExecuteSQLCommands, which tests sSelectStmt,
                    ' runs the DELETE alone.
                    If g_BDEActionTaken = "delete" Or sRowActionType = "delete" Then
                        oSQLCmd.sDeleteStmt = sCmdDelete & " " & sWhereSQL
                        oSQLCmd.sUpdateStmt = ""
                        oSQLCmd.sInsertStmt = ""
                        oSQLCmd.sSelectStmt = ""
                    Else
                        oSQLCmd.sDeleteStmt = sCmdDelete & " " & sWhereSQL & sOracleDelimitor
                        oSQLCmd.sUpdateStmt = sUpdateSQL & sWhereSQL & sOracleDelimitor
                        oSQLCmd.sInsertStmt = sInsertSQLFields & sInsertSQLValues & sOracleDelimitor
                        oSQLCmd.sSelectStmt = sSelectStmt & sOracleDelimitor
                    End If

                    oSQLCollection.Add(oSQLCmd) 'Add the command to command collection
                    ' Makes AppendFieldNameAndValuesToSQL restart all statement texts for the next
                    ' entry's table.
                    bIsNewSQL = True
                End If

                ' The statement texts are named after the row's first entry's table, while the
                ' WHERE lookup uses the table and BDE name of the row's last entry, since these
                ' are overwritten for each entry.
                sBDEName = oTempTableData.BDEName
                sRowActionType = oTempTableData.BDEActionType
                sTempSQL = oTempTableData.DBTableName
                sCheckPoint = "calling AppendFieldNameAndValuesToSQL()"
                AppendFieldNameAndValuesToSQL(sTempSQL, _
                                             sFieldName, _
                                             sFieldValue, _
                                             sInsertSQLFields, _
                                             sInsertSQLValues, _
                                             sUpdateSQL, _
                                             sCmdDelete, _
                                             bIsNewSQL)
                bIsNewSQL = False

                iRowCount = oTempTableData.RowPointer
            Next

            sCheckPoint = "out side for loop - processing the last record"
            'done with for - processs last record
            sInsertSQLFields = sInsertSQLFields & "upd_flag)"
            sInsertSQLValues = sInsertSQLValues & "0)"
            ' oTempTableData still holds the final entry, giving the BDE name and action of the
            ' last row.
            sWhereSQL = PrepareWhereCondition(oTempTableData.BDEName, sTempSQL, iRowCount, oFieldsCollection, sSelectStmt)
            oSQLCmd.eType = ""
            If g_BDEActionTaken = "delete" Or oTempTableData.BDEActionType = "delete" Then
                oSQLCmd.sDeleteStmt = sCmdDelete & " " & sWhereSQL
                oSQLCmd.sUpdateStmt = ""
                oSQLCmd.sInsertStmt = ""
                oSQLCmd.sSelectStmt = ""
            Else
                oSQLCmd.sDeleteStmt = sCmdDelete & " " & sWhereSQL & sOracleDelimitor
                oSQLCmd.sUpdateStmt = sUpdateSQL & "upd_flag=0 " & sWhereSQL & sOracleDelimitor
                oSQLCmd.sInsertStmt = sInsertSQLFields & sInsertSQLValues & sOracleDelimitor
                oSQLCmd.sSelectStmt = sSelectStmt & sOracleDelimitor
            End If

            oSQLCollection.Add(oSQLCmd) 'Add the command to command collection
            MakeSQL = oSQLCollection
        Catch ex As Exception
            General.WriteToLogFile("Error in MakeSQL at " & sCheckPoint & " " & ex.Message, 1, False, False)
            MakeSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds one field to the INSERT column and value lists and to the UPDATE SET list, each
    ''' followed by a comma that MakeSQL closes with upd_flag. When bNewSQL is True it first
    ''' restarts all three texts and the DELETE head for sTableName, discarding the previous row's
    ''' text; for g_CurrentAppln 4009 the INSERT also starts with a COMP column set to
    ''' g_CompanyNumber.
    ''' </summary>
    Public Function AppendFieldNameAndValuesToSQL(ByVal sTableName As String, _
                                                  ByVal sFieldName As String, _
                                                  ByVal sFieldValue As String, _
                                                  ByRef sInsertSQLFields As String, _
                                                  ByRef sInsertSQLValues As String, _
                                                  ByRef sUpdateSQL As String, _
                                                  ByRef sDeleteSQL As String, _
                                                  ByVal bNewSQL As Boolean) As Boolean
        Dim sTable As String = ""
        Dim sCheckPoint As String = ""

        Try
            If bNewSQL = True Then
                'This is the first record so prepare the SQL
                sCheckPoint = "Preparing for new SQL"
                sTable = sTableName
                'Here check the application and decide the sql
                If g_CurrentAppln = 4009 Then
                    sInsertSQLFields = "INSERT INTO " & sTable & "(COMP,"
                    sInsertSQLValues = " Values(" & g_CompanyNumber & ","
                Else
                    sInsertSQLFields = "INSERT INTO " & sTable & "("
                    sInsertSQLValues = " Values("
                End If
                sUpdateSQL = "UPDATE " & sTable & " SET "
                sDeleteSQL = "DELETE FROM " & sTable
            End If

            sCheckPoint = "insert statment"
            sInsertSQLFields = sInsertSQLFields & sFieldName & ","
            sInsertSQLValues = sInsertSQLValues & sFieldValue & ","

            sCheckPoint = "updatestmt"
            ' Key columns are set too, to the same values the WHERE clause matches, so they keep
            ' their values.
            sUpdateSQL = sUpdateSQL & sFieldName & " = " & sFieldValue & ","


        Catch ex As Exception
            General.WriteToLogFile("Error in MakeSQL at " & sCheckPoint & " " & ex.Message, 1, False, False)
        End Try
    End Function

    ''' <summary>
    ''' Writes the same statement blocks ExecuteSQLCommands would build into a file named after
    ''' eventEntity under a fixed folder instead of running them, one block per command followed by
    ''' a blank line; commands without a SELECT are written as their DELETE alone.
    ''' </summary>
    Public Function WriteCollectionToTextFile(ByVal oSQLCollection As Collection) As Boolean
        Dim iLoop As Integer
        Dim oFileStream As IO.StreamWriter
        Dim sCheckPoint As String
        Dim oCmdSQL As New CMDSQL
        Dim sTail As String
        Dim sHead As String
        Dim sMid As String
        Dim sEntireSQL As String
        Dim sTempSQL As String
        Dim sEvenEntity As String


        If g_DatabaseType = DB_TYPE.MSSQL Then
            sHead = "DECLARE @iCount int" & vbCrLf & "BEGIN" & vbCrLf
            sTempSQL = "IF(@iCount) = 0" & vbCrLf & "BEGIN" & vbCrLf
            sMid = "END" & vbCrLf & "ELSE" & vbCrLf & "BEGIN" & vbCrLf
            sTail = "END" & vbCrLf & "END" & vbCrLf
        Else
            sHead = "DECLARE @iCount NUMBER" & vbCrLf & "BEGIN" & vbCrLf
            sTempSQL = "IF(@iCount) = 0 THEN" & vbCrLf
            sMid = "ELSE" & vbCrLf
            sTail = "END IF" & vbCrLf & "END" & vbCrLf & "/"
        End If

        sEvenEntity = getControlAreaAttribute("eventEntity")

        ' The True argument opens the file for appending, so repeated calls add to one file per
        ' entity.
        oFileStream = New IO.StreamWriter("c:\temp\test\" & sEvenEntity & "_SQLOutput.sql", True)

        For iLoop = 1 To oSQLCollection.Count
            oCmdSQL = oSQLCollection(iLoop)


            If oCmdSQL.sSelectStmt.Length > 0 Then
                'This is a SQL Command
                'First create the entire sql by combining head, section, middle and tail code.
                sEntireSQL = sHead & oCmdSQL.sSelectStmt & vbCrLf
                sEntireSQL = sEntireSQL & sTempSQL
                sEntireSQL = sEntireSQL & oCmdSQL.sInsertStmt & vbCrLf
                sEntireSQL = sEntireSQL & sMid
                sEntireSQL = sEntireSQL & oCmdSQL.sUpdateStmt & vbCrLf
                sEntireSQL = sEntireSQL & sTail

                oFileStream.WriteLine(sEntireSQL)
                oFileStream.WriteLine(" ")
            Else
                oFileStream.WriteLine(oCmdSQL.sDeleteStmt)
                oFileStream.WriteLine(" ")
            End If
        Next

        oFileStream.Close()
    End Function

    ''' <summary>
    ''' Saves the message under a fixed folder with the file-name part of path, taken by GetName
    ''' from the imported FileSystem module, and reports success without touching the database.
    ''' </summary>
    Public Function UpdateDatabseFromXMLDummy(ByVal oXML As XmlDocument, ByVal path As String) As Boolean
        oXML.Save("D:\DotNet\XMLFileWatcherTest\OutXML\" & GetName(path))
        Return True
    End Function

    'Builds only one field and enum collection
    'These collections stay throughout the operation of the dll.
    Public Function BuildFieldAndEnumCollection() As Boolean

        ' Reads every mapping row for the chosen implementation type plus COMMON into three shared
        ' collections: g_MappingSchemaColl keyed as <BDEXMLTagName>_<BDEFieldName>, g_PKCollection
        ' holding a list of PK mappings per <BDEXMLTagName>_<DBTableName>, and
        ' g_DuplicateFieldCollection with the DuplicateField rows. Enum rows also get their
        ' name-to-value collection. A repeated mapping key makes Add throw, which is logged and
        ' leaves the result False, so Initalize fails.
        Dim bRetVal As Boolean

        Dim sTempSQL As String

        Dim oCommand As OdbcCommand
        Dim oPKColl As Collection
        Dim oReader As OdbcDataReader
        Dim oTempTable As New MAPPINGSCHEMA

        Dim sTempBDEName As String
        Dim sTempFieldName As String
        Dim sTempDBFieldname As String
        Dim sTempTableName As String
        Dim bTemppCKType As Field_Type
        Dim sTempdataType As String
        Dim sTempBDEDatatype As String

        Dim sKey As String

        Dim oEnum As Collection
        Dim sCheckPoint As String = ""
        oReader = Nothing

        'At the end of the process empty the collections.
        g_DuplicateFieldCollection = New Collection
        g_PKCollection = New Collection
        Try

            g_MappingSchemaColl = New Collection
            sCheckPoint = "creating command"
            oCommand = g_Connection.CreateCommand()
            ' Loads the rows of the implementation type Initalize chose: BOLBOR for "0", BStudio
            ' for any other value.
            If iImplimentationType = General.IMPLIMENTATIONTYPE.BSTUDIO Then
                oCommand.CommandText = "SELECT * FROM tsERPBDEDBMAPLN where implementationType ='BStudio' or implementationType ='COMMON'"
            Else
                oCommand.CommandText = "SELECT * FROM tsERPBDEDBMAPLN where implementationType ='BOLBOR' or implementationType ='COMMON'"

            End If
            oReader = oCommand.ExecuteReader()
            sCheckPoint = "Reader executed "
            While oReader.Read
                sTempBDEName = oReader("BDEXMLTagName").ToString
                sTempFieldName = oReader("BDEFieldName").ToString
                sTempDBFieldname = oReader("DBFieldName").ToString
                sTempTableName = oReader("DBTableName").ToString
                ' Read as a Field_Type, this value decides which of the collections below the row
                ' joins besides g_MappingSchemaColl.
                bTemppCKType = oReader("PK")
                sTempdataType = oReader("datatype").ToString()
                sTempBDEDatatype = oReader("BDEdatatype").ToString

                'Process if only TableName is available
                sKey = sTempBDEName & "_" & sTempFieldName


                sCheckPoint = "sKey = " & sKey

                'Fill the mapping object
                oTempTable.DBTableName = sTempTableName
                oTempTable.DBFieldName = sTempDBFieldname
                oTempTable.sBDEDataType = sTempBDEDatatype
                oTempTable.DBIsPKKey = bTemppCKType
                oTempTable.sDataType = sTempdataType
                oTempTable.BDEXMLTagName = sTempBDEName
                oTempTable.BDEFieldName = sTempFieldName

                'Create the enum collection here, per db field

                If sTempdataType = "Enum" Then

                    ' Loaded through a second connection while this reader is still open on
                    ' g_Connection; when that load fails the enum collection is Nothing, and any
                    ' later lookup through it throws during conversion.
                    oTempTable.oEnum = BuildEnumCollection(oTempTable.DBTableName, oTempTable.DBFieldName)

                End If

                'Create a collection of PK's here
                If bTemppCKType = Field_Type.PK Then

                    'PK exists!
                    If g_PKCollection.Contains(sTempBDEName & "_" & sTempTableName) Then

                        'Replace copy and update
                        oPKColl = g_PKCollection.Item(sTempBDEName & "_" & sTempTableName)
                        ' The group is taken out and added back under the same key after the new
                        ' mapping is appended; PrepareWhereCondition reads the group in this order
                        ' to build the WHERE clause.
                        g_PKCollection.Remove(sTempBDEName & "_" & sTempTableName)

                    Else
                        oPKColl = New Collection
                    End If

                    oPKColl.Add(oTempTable)
                    g_PKCollection.Add(oPKColl, sTempBDEName & "_" & sTempTableName)
                End If

                'Make a collection of Duplicate field names - SIR-20671
                If bTemppCKType = Field_Type.DuplicateField Then
                    g_DuplicateFieldCollection.Add(oTempTable)
                End If

                g_MappingSchemaColl.Add(oTempTable, sKey)
            End While
            oReader.Close()
            oCommand = Nothing
            sCheckPoint = "building done!"
            BuildFieldAndEnumCollection = True
        Catch ex As Exception
            General.WriteToLogFile("Error in BuildFieldAndEnumCollection at " & sCheckPoint & " " & ex.Message, 1, False, False)
            If oReader.IsClosed = False Then
                oReader.Close()
                oCommand = Nothing
            End If

        End Try
    End Function

    'get table name
    Public Function GetTableNameFromBDEName(ByVal sBDEName As String) As String
        ' Looks up the tatables name for a BDE name using the ERPTableid column of the current
        ' implementation type, bound as a parameter; returns the first row's TableName, or "" when
        ' nothing matches or the query fails.
        Dim sCheckPoint As String = ""
        Dim oCmd As OdbcCommand
        Dim oReader As OdbcDataReader
        oReader = Nothing
        GetTableNameFromBDEName = ""
        Try
            sCheckPoint = "Creating command obj "

            oCmd = g_Connection.CreateCommand
            If iImplimentationType = General.IMPLIMENTATIONTYPE.BOLBOR Then
                oCmd.CommandText = "SELECT TableName FROM tatables WHERE ERPTableidBOLBOR = ?"
            Else
                oCmd.CommandText = "SELECT TableName FROM tatables WHERE ERPTableidBStudio = ?"
            End If
            oCmd.Parameters.AddWithValue("ERPTableid", If(sBDEName, ""))


            sCheckPoint = "executing reader "
            oReader = oCmd.ExecuteReader
            If oReader.Read() Then
                GetTableNameFromBDEName = oReader("Tablename").ToString
            End If

            oReader.Close()
        Catch ex As Exception
            General.WriteToLogFile("Error in GetTableNameFromBDEName at " & sCheckPoint & " " & ex.Message, 1, False, False)
            If oReader.IsClosed() = False Then
                oReader.Close()
            End If
            GetTableNameFromBDEName = ""
        End Try
    End Function


    ''' <summary>
    ''' Returns the enum names and values for one DB table and field from tsERPDBENUMLN, keyed by
    ''' ERPENUMNAME with ERPENUMVALUE as the item, so ParseValueByDataType can turn a name from the
    ''' XML into its stored value. Collection keys ignore case, so two names differing only in case
    ''' make Add throw and the result Nothing. The separate connection is closed in Finally once it
    ''' was created.
    ''' </summary>
    Public Function BuildEnumCollection(ByVal sDBTableName As String, ByVal sDBFieldName As String) As Collection

        Dim oTempCmd As OdbcCommand
        Dim oTempEnumCol As Collection
        Dim oReader As OdbcDataReader
        Dim sCheckPoint As String = ""
        Dim oTempConn As OdbcConnection
        oReader = Nothing
        Try

            '----------------------------------------------------------------------------------
            'we need seperate connection for the enum collection
            'So Open a temp connection.

            oTempConn = New OdbcConnection(g_DBConnString)
            sCheckPoint = "opening temp connection"
            oTempConn.Open()

            oTempCmd = oTempConn.CreateCommand
            oTempCmd.CommandText = "SELECT * FROM tsERPDBENUMLN " & _
                                    " WHERE TABLENAME = ? and FIELDNAME= ?"
            oTempCmd.Parameters.AddWithValue("TABLENAME", If(sDBTableName, ""))
            oTempCmd.Parameters.AddWithValue("FIELDNAME", If(sDBFieldName, ""))


            sCheckPoint = "executing reader"
            oReader = oTempCmd.ExecuteReader
            oTempEnumCol = New Collection
            sCheckPoint = "looping reader"
            While oReader.Read
                oTempEnumCol.Add(oReader("ERPENUMVALUE"), oReader("ERPENUMNAME").ToString)

            End While
            oReader.Close()
            oTempCmd = Nothing
            sCheckPoint = "looping done"

            BuildEnumCollection = oTempEnumCol
        Catch ex As Exception
            General.WriteToLogFile("Error in BuildEnumCollection at " & sCheckPoint & " " & ex.Message, 1, False, False)
            If oReader.IsClosed = False Then
                oReader.Close()
            End If

            oTempCmd = Nothing
            BuildEnumCollection = Nothing
        Finally
            If oTempConn IsNot Nothing Then oTempConn.Close()
        End Try

    End Function

    Public Function ExecuteSQLCommands(ByVal oSQLCollection As Collection) As Boolean
        Dim iLoop As Integer
        Dim oReader As OdbcDataReader
        Dim oCommand As OdbcCommand
        Dim sSQL As String = ""
        Dim oCmdSQL As New CMDSQL
        Dim sTail As String
        Dim sHead As String
        Dim sMid As String
        Dim sEntireSQL As String
        Dim sTempSQL As String
        Dim sCheckPoint As String = ""
        Dim sCmd As String = ""


        ExecuteSQLCommands = False
        Try

            If g_DatabaseType = DB_TYPE.MSSQL Then
                ' ''''''''''''''''''''''''''''''''''''''''''''''''
                'This section is for MS SQL
                sHead = "DECLARE @iCount int" & vbCrLf & "BEGIN" & vbCrLf
                sTempSQL = "IF(@iCount) = 0" & vbCrLf & "BEGIN" & vbCrLf
                sMid = "END" & vbCrLf & "ELSE" & vbCrLf & "BEGIN" & vbCrLf
                sTail = "END" & vbCrLf & "END" & vbCrLf
            Else
                ' ''''''''''''''''''''''''''''''''''''''''''''''''
                'This section is for Oracle
                sHead = "DECLARE " & vbCrLf & " iCount NUMBER;" & vbCrLf & "BEGIN" & vbCrLf
                sTempSQL = "IF(iCount) = 0 THEN" & vbCrLf
                sMid = "ELSE" & vbCrLf
                sTail = "END IF;" & vbCrLf & "END;"
            End If

            For iLoop = 1 To oSQLCollection.Count
                oCmdSQL = oSQLCollection(iLoop)


                ' MakeSQL empties sSelectStmt for delete rows, which is how they are told apart
                ' here.
                If oCmdSQL.sSelectStmt.Length > 0 Then
                    'here for both MSSQL and Oracle

                    'This is a SQL Command
                    'First create the entire sql by combining head, section, middle and tail code.
                    sSQL = sHead & oCmdSQL.sSelectStmt & vbCrLf
                    sSQL = sSQL & sTempSQL
                    sSQL = sSQL & oCmdSQL.sInsertStmt & vbCrLf
                    sSQL = sSQL & sMid
                    sSQL = sSQL & oCmdSQL.sUpdateStmt & vbCrLf
                    sSQL = sSQL & sTail

                Else
                    sSQL = oCmdSQL.sDeleteStmt
                End If

                oCommand = g_Connection.CreateCommand()
                oCommand.CommandText = sSQL
                sCmd = sSQL
                ' The affected-row count is not checked, so a DELETE matching nothing still counts
                ' as success.
                oCommand.ExecuteNonQuery()


                oCommand = Nothing
                sSQL = ""
            Next

            ExecuteSQLCommands = True
        Catch ex As Exception
            General.WriteToLogFile("Error in ExecuteSQLCommands at " & sCmd & " " & ex.Message, 1, False, False)
        End Try

    End Function

    ''' <summary>
    ''' Turns one XML text value into the literal placed in SQL, chosen by sDataType, and returns
    ''' through sUnformattedValue the plain value used in change files. Strings and unknown types
    ''' are quoted as N'...' with single quotes doubled, enums map names to stored values, dates
    ''' become quoted or to_date text, numbers become integers and periods become hours. Parse
    ''' failures of Number, Period and GanttPeriod raise ApplicationException at the end instead of
    ''' returning a value.
    ''' </summary>
    Public Function ParseValueByDataType(ByVal sFieldName As String, _
                                         ByVal sFieldVal As String, _
                                         ByVal sDataType As String, _
                                         ByVal oEnumColl As Collection, _
                                         ByRef sUnformattedValue As String) As String
        Dim iDataType As Integer
        Dim sTempDate As String
        Dim bIsParseError As Boolean = False
        Dim dPeriodInHrs As Decimal
        Dim iTime As Integer
        Dim sTempPeriodArray() As String
        Dim sCheckPoint As String = ""
        Dim sRetVal As String = ""
        Dim sDateFormat As String

        Select Case sDataType
            Case "String"
                'rgToScript rgno
                ' rgdept rgToReport department code
                sCheckPoint = "entered in String case"

                'SIR-20509
                If sFieldName = "CCAL" Then
                    'SIR 20727
                    If sFieldVal.Length > 0 And sFieldVal.Length > 8 Then
                        ' CCAL values are cut to their first eight characters before quoting;
                        ' shorter values pass unchanged.
                        sFieldVal = sFieldVal.Substring(0, 8)
                    End If
                End If

                'Fix for databse update - SIR 20381
                sUnformattedValue = sFieldVal
                ' Whitespace-only text becomes the empty N'' rather than NULL, while
                ' sUnformattedValue keeps the original spaces; it's becomes N'it''s'.
                If sFieldVal.Trim.Length = 0 Then
                    sFieldVal = "N''"
                Else
                    sFieldVal = "N'" & sFieldVal.Replace("'", "''") & "'"
                End If

                ParseValueByDataType = sFieldVal

            Case "Enum"
                sCheckPoint = "entered in enum case"
                ' This is same as integer field

                If Len(sFieldVal) = 0 Then
                    ' An empty enum value is written as 0 without a lookup; a name not in
                    ' oEnumColl makes the Collection lookup throw, and with no handler here
                    ' ParseToDBField catches it and the record fails.
                    ParseValueByDataType = "0"
                Else
                    ParseValueByDataType = oEnumColl(sFieldVal)
                End If
                'Fix for databse update -enum value - wrnty - SIR 19248
                sUnformattedValue = ParseValueByDataType

            Case "Date", "DateOnly", "TimeOnly", "NumericTime"

                sCheckPoint = "entered in date case"

                Select Case sDataType
                    Case "Date"
                        ' These are to_date patterns, where mm is month and mi minutes; each
                        ' matches the .NET pattern ConvertBDEDateToDBDate formats the value with
                        ' for the same type.
                        sDateFormat = "yyyy-mm-dd hh24:mi:ss"
                    Case "DateOnly"
                        sDateFormat = "yyyy-mm-dd"
                    Case "TimeOnly"
                        sDateFormat = "hh24:mi:ss"
                    Case Else
                        sDateFormat = "yyyy-mm-dd hh24:mi:ss"
                End Select


                ' For Date on ORACLE, text with T and Z is reformatted to yyyy-MM-dd HH:mm:ss and
                ' sent as to_date('<that text>','yyyy-mm-dd hh24:mi:ss'); on MSSQL the same text
                ' is only quoted. An empty value becomes the bare keyword NULL.
                If sFieldVal.Length > 0 Then
                    sFieldVal = ConvertBDEDateToDBDate(sFieldVal, g_DatabaseType, sDataType)
                    sUnformattedValue = sFieldVal
                    If sDataType = "NumericTime" Then
                        ' NumericTime keeps only hour and minutes as digits, so 14:30 becomes
                        ' 1430, written without quotes.
                        sFieldVal = ConvertTimeToNumeric(sFieldVal)
                        sUnformattedValue = sFieldVal
                    Else

                        If g_DatabaseType = DB_TYPE.ORACLE Then
                            sFieldVal = "to_date(" & "'" & sFieldVal.Replace("'", "''") & "'" & ",'" & sDateFormat & "')"
                        Else
                            sFieldVal = "'" & sFieldVal.Replace("'", "''") & "'"
                        End If
                    End If

                Else
                    sFieldVal = "NULL"
                    sUnformattedValue = sFieldVal
                End If
                ParseValueByDataType = sFieldVal

            Case "Number"
                'Check if Number is integer or float and if yes then only allow integers
                Dim iRetVal As Integer
                Dim fRetVal As Single

                ParseValueByDataType = "0"
                ' Text with a decimal point is parsed as Single and assigned to an Integer, which
                ' rounds to nearest with ties to even: 3.7 becomes 4 and 2.5 becomes 2. Empty or
                ' non-numeric text sets the error flag, and the method throws at the end.
                If sFieldVal.Contains(".") Then
                    If Single.TryParse(sFieldVal.Trim, fRetVal) Then
                        iRetVal = fRetVal
                        ParseValueByDataType = iRetVal.ToString
                    Else
                        bIsParseError = True
                    End If
                Else
                    If Integer.TryParse(sFieldVal.Trim, iRetVal) Then
                        ParseValueByDataType = iRetVal.ToString
                    Else
                        bIsParseError = True
                    End If
                End If
                sUnformattedValue = ParseValueByDataType

            Case "Period"
                ' The duration text becomes a number of hours; ConvertBDEPeriodDateToNumeric
                ' returns -1 on a parse failure, which raises the error below.
                ParseValueByDataType = ConvertBDEPeriodDateToNumeric(sFieldVal)
                If ParseValueByDataType = "-1" Then
                    bIsParseError = True
                End If
                sUnformattedValue = ParseValueByDataType

            Case "GanttPeriod"
                ParseValueByDataType = ConvertBDEPeriodDateToNumeric(sFieldVal)
                If ParseValueByDataType = "-1" Then
                    bIsParseError = True
                End If
                If Not bIsParseError Then
                    ' Example: P1DT2H30M gives 26.5 hours, split into 26 and 5; 0.5 times 60 is
                    ' 30, so the value becomes 26 Hours 30 Minutes and is written as N'26 Hours 30
                    ' Minutes'. A whole number such as 24 becomes 24 Hours 00 Minutes.
                    If (ParseValueByDataType.Contains(".")) Then
                        sTempPeriodArray = ParseValueByDataType.Split(".")
                        dPeriodInHrs = Decimal.Parse("0." & sTempPeriodArray(1))
                        dPeriodInHrs = dPeriodInHrs * 60
                        dPeriodInHrs = System.Math.Round(dPeriodInHrs)
                        ParseValueByDataType = sTempPeriodArray(0) & " Hours " & System.Math.Round(dPeriodInHrs).ToString() & " Minutes"
                    Else
                        ParseValueByDataType = ParseValueByDataType & " Hours 00 Minutes"
                    End If
                End If

                sUnformattedValue = ParseValueByDataType
                ParseValueByDataType = "N'" & ParseValueByDataType & "'"

            Case Else
                sCheckPoint = "entered in else case"
                'Character length checks to be done here after getting the length from dictionary
                Dim dNumericVal As Decimal
                ' Reached for mapping types not listed above: text that parses as an
                ' invariant-culture number is kept unquoted, so 12.50 stays 12.50, the word NULL
                ' in any case becomes SQL NULL, and anything else is quoted as a string.
                If Decimal.TryParse(sFieldVal.Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, dNumericVal) Then
                    ParseValueByDataType = sFieldVal.Trim
                ElseIf String.Equals(sFieldVal.Trim, "NULL", StringComparison.OrdinalIgnoreCase) Then
                    ParseValueByDataType = "NULL"
                Else
                    ParseValueByDataType = "N'" & sFieldVal.Replace("'", "''") & "'"
                End If
                sUnformattedValue = sFieldVal

        End Select

        If bIsParseError Then
            Throw New ApplicationException("ParseValueByDataType failed for " & sDataType & " BDE value " & sFieldVal)
        End If
    End Function

    ' Returns db date for given bde date
    Public Function ConvertBDEDateToDBDate(ByVal sBDEDate As String, ByVal iDBType As Integer, ByVal sDBDataType As String) As String

        ' Normalises XML date-time text to the .NET pattern matching sDBDataType. Text containing
        ' T has it replaced by a space, and any Z removed, before parsing; text without T, or that
        ' fails to parse, comes back otherwise unchanged. Blank input gives NULL, and an exception
        ' gives "".
        Dim sTempNum As String
        Dim sTempText As String
        Dim sTempDBDateFormat As String
        Dim Count As Integer
        Dim iLoop As Integer
        Dim iDBCount As Integer
        Dim sHaveColon As String
        Dim sTempNumber As String
        Dim sTempDBDate As String
        Dim sTempBDEFieldVal As String
        Dim sTempNumOnly As String
        Dim sTempTextOnly As String
        Dim DBFieldValue As String
        Dim sTempResult As String
        Dim sTempDate As String
        Dim oTemp As String
        Dim sTriggers As String
        Dim sCheckPoint As String = ""
        Dim sTempMikes As String
        Dim sProject_Responsibility_Organization As String
        Dim sTriggerBoth As String
        Dim sMasterBranchPlant As String
        Dim sChild_Branch_Plant As String
        Dim sTempChildBranchPlant As String
        Dim sLastSeverityIndicator As String
        Dim sErpBDEName As String
        Dim sTriggerFirst As String
        Dim sTriggerLast As String
        Dim sTriggerOnlyNumOrOnlyText As String
        Dim iNumTimeFlag As Integer
        Dim oCurDate As DateTime


        Select Case sDBDataType

            Case "Date", "NumericTime"
                ' In .NET patterns MM is month and mm minutes; NumericTime keeps the full
                ' date-time so ConvertTimeToNumeric can parse it afterwards.
                sTempDBDateFormat = "yyyy-MM-dd HH:mm:ss"
            Case "DateOnly"
                sTempDBDateFormat = "yyyy-MM-dd"
            Case "TimeOnly"
                sTempDBDateFormat = "HH:mm:ss"
            Case Else
                sTempDBDateFormat = "yyyy-MM-dd HH:mm:ss"
        End Select
        sCheckPoint = ""
        sTempBDEFieldVal = sBDEDate
        Try
            sCheckPoint = "check if date = null"
            If Len(Trim(sTempBDEFieldVal)) = 0 Then
                ConvertBDEDateToDBDate = "NULL"
                sCheckPoint = "date is null = true"
                Exit Function
            End If

            sCheckPoint = "check if contains time"
            If sTempBDEFieldVal.Contains("T") And sTempBDEFieldVal.Contains("Z") Then
                sCheckPoint = "contains time"
                sTempBDEFieldVal = sTempBDEFieldVal.Replace("T", " ")
                sTempBDEFieldVal = sTempBDEFieldVal.Replace("Z", "")
                sCheckPoint = "convert to local time"
                ' With the zone marker removed, TryParse reads the text as plain clock time, so no
                ' offset is applied before the value is reformatted with the pattern chosen above.
                If DateTime.TryParse(sTempBDEFieldVal, oCurDate) Then
                    sTempBDEFieldVal = oCurDate.ToString(sTempDBDateFormat)
                Else
                    sCheckPoint = "convert to local time - error"
                    sTempBDEFieldVal = sTempBDEFieldVal
                End If
            Else
                If sTempBDEFieldVal.Contains("T") Then
                    sCheckPoint = "contains T only"
                    sTempBDEFieldVal = sTempBDEFieldVal.Replace("T", " ")
                    sCheckPoint = "convert to local time"
                    If DateTime.TryParse(sTempBDEFieldVal, oCurDate) Then
                        sTempBDEFieldVal = oCurDate.ToString(sTempDBDateFormat)
                    Else
                        sCheckPoint = "convert to local time - error"
                        sTempBDEFieldVal = sTempBDEFieldVal
                    End If

                End If
            End If
            ' We are returning date as per the db datatype comapatible to db type.

        Catch ex As Exception
            General.WriteToLogFile("Error in ConvertBDEDateToDBDate at " & sCheckPoint & " " & ex.Message, 1, False, False)
            ' The empty result is then quoted or wrapped in to_date by ParseValueByDataType like
            ' any other value.
            sTempBDEFieldVal = ""
        End Try

        ConvertBDEDateToDBDate = sTempBDEFieldVal

    End Function

    Public Function ConvertBDEPeriodDateToNumeric(ByVal sBDEPeriod As String) As String
        ' Converts a duration of the form PnYnMnDTnHnMnS into hours, counting a year as 365 days
        ' and a month as 30 days. The part before T is read for Y, M and D and the part after for
        ' H, M and S, and the sum uses years, months, days, hours and minutes. Example: P1Y2M
        ' gives 8760 + 1440 = 10200. Any exception, such as a number that is not an integer,
        ' returns -1.
        Dim dValue As Decimal
        Dim sYear As String
        Dim sHours As String
        Dim sMonths As String
        Dim sDays As String
        Dim sMinutes As String
        Dim sSeconds As String
        Dim sTempStr As String
        Dim sDaySectionOfPeriod As String
        Dim sTimeSectionOfPeriod As String
        Dim sTemp2ndArray() As String
        Dim sCheckPoint As String = ""


        sYear = "0"
        sMonths = "0"
        sDays = "0"
        sHours = "0"
        sMinutes = "0"
        sSeconds = "0"
        sTempStr = ""
        sDaySectionOfPeriod = ""
        sTimeSectionOfPeriod = ""

        Try
            sCheckPoint = "converting period " & sBDEPeriod
            If InStr(sBDEPeriod, "P") = -1 Then
                ConvertBDEPeriodDateToNumeric = "0"
                Exit Function
            End If

            sTempStr = sBDEPeriod.Replace("P", "")

            If InStr(sTempStr, "T") <> 0 Then
                'Both date and time present
                sTemp2ndArray = sTempStr.Split("T")
                sDaySectionOfPeriod = sTemp2ndArray(0)
                sTimeSectionOfPeriod = sTemp2ndArray(1)
            Else
                'Only date present
                sDaySectionOfPeriod = sTempStr
            End If

            If sDaySectionOfPeriod.Length > 0 Then
                'Process date/day portion
                'Year
                If sDaySectionOfPeriod.Contains("Y") Then
                    ' Mid is 1-based while IndexOf is 0-based, so Mid(s, 1, IndexOf(letter)) is
                    ' exactly the digits before the letter, such as 12 from 12D; removing that
                    ' number and its letter then leaves the next unit at the front.
                    sYear = Mid(sDaySectionOfPeriod, 1, sDaySectionOfPeriod.IndexOf("Y"))
                    sDaySectionOfPeriod = sDaySectionOfPeriod.Replace(sYear & "Y", "")
                End If
                'Month
                If sDaySectionOfPeriod.Contains("M") Then
                    sMonths = Mid(sDaySectionOfPeriod, 1, sDaySectionOfPeriod.IndexOf("M"))
                    sDaySectionOfPeriod = sDaySectionOfPeriod.Replace(sMonths & "M", "")
                End If
                'Days
                If sDaySectionOfPeriod.Contains("D") Then
                    sDays = Mid(sDaySectionOfPeriod, 1, sDaySectionOfPeriod.IndexOf("D"))
                    sDaySectionOfPeriod = sDaySectionOfPeriod.Replace(sDays & "D", "")
                End If
            End If

            If sTimeSectionOfPeriod.Length > 0 Then
                sTimeSectionOfPeriod = sTimeSectionOfPeriod.Replace("T", "")

                ''Hours
                If InStr(sTimeSectionOfPeriod, "H") <> 0 Then
                    sHours = Mid(sTimeSectionOfPeriod, 1, sTimeSectionOfPeriod.IndexOf("H"))
                End If
                ''Minutes
                If InStr(sTimeSectionOfPeriod, "M") <> 0 Then
                    ' The hours part is removed first, so for 2H30M the minutes are read from 30M;
                    ' seconds are read the same way after the minutes are removed.
                    sTimeSectionOfPeriod = sTimeSectionOfPeriod.Replace(sHours & "H", "")
                    sMinutes = Mid(sTimeSectionOfPeriod, 1, sTimeSectionOfPeriod.IndexOf("M"))
                End If
                ''Seconds
                If InStr(sTimeSectionOfPeriod, "S") <> 0 Then
                    sTimeSectionOfPeriod = sTimeSectionOfPeriod.Replace(sMinutes & "M", "")
                    sSeconds = Mid(sTimeSectionOfPeriod, 1, sTimeSectionOfPeriod.IndexOf("S"))
                End If

            End If

            'Needs to be dynamic Support for Oracle too
            dValue = CInt(sYear) * 365 * 24
            dValue = dValue + (CInt(sMonths) * 30 * 24)
            dValue = dValue + (CInt(sDays) * 24)
            dValue = dValue + CInt(sHours)
            ' Minutes become a fraction of an hour, so 30 minutes adds 0.5; the resulting text
            ' uses the current culture's decimal separator.
            dValue = dValue + (CInt(sMinutes) / 60)

            ConvertBDEPeriodDateToNumeric = dValue.ToString

        Catch ex As Exception
            ConvertBDEPeriodDateToNumeric = "-1"
        End Try
    End Function


    Public Function PrepareWhereCondition(ByVal sBDEName As String, ByVal sTablename As String, ByVal iRowPointer As Integer, ByVal oFieldColl As Collection, ByRef sSelectStmt As String) As String
        Dim iPK As Integer
        Dim oTmpTd As New TABLEDATA
        Dim oTmp As New TABLEDATA

        Dim oTmpPK As Collection
        Dim sBDEPKFieldName As String
        Dim sPKFieldName As String
        Dim sPKFieldValue As String
        Dim sTmpKey As String
        Dim sTmpTable As String
        Dim sTmpValue As String = ""
        Dim sTempSql As String = ""
        Dim sTempBDEName As String = ""
        Dim sTmpCols As String = ""
        Dim sTempHardCodeValue As String = ""
        Dim sReturnStmt As String = ""
        Dim sActionType As String
        Dim bAddToPKList As Boolean = False
        Dim oTmpTempSchema As New MAPPINGSCHEMA


        PrepareWhereCondition = False
        Dim sCheckPoint As String = ""


        Try

            'Get all the primary key from the Mapping table
            oTmpPK = New Collection

            Select Case sBDEName
                ' These entity names share one key definition; the renamed value is also used for
                ' the field keys looked up below.
                Case "InvoiceFromBusinessPartner", "InvoiceToBusinessPartner", "SoldToBusinessPartner"
                    sBDEName = "BusinessPartner"
                Case "GeneralWarehouse", "Warehouses"
                    sBDEName = "Warehouses"
            End Select

            sTmpKey = sBDEName & "_" & sTablename

            If g_PKCollection.Contains(sTmpKey) Then
                oTmpPK = g_PKCollection.Item(sTmpKey)
            End If

            For iPK = 1 To oTmpPK.Count
                oTmpTempSchema = oTmpPK(iPK)
                sBDEPKFieldName = oTmpTempSchema.BDEFieldName
                sPKFieldName = oTmpTempSchema.DBFieldName
                ' The table named in the count query comes from the PK mappings, taken from the
                ' last one read.
                sTempBDEName = oTmpTempSchema.DBTableName
                sTmpKey = sBDEName & "_" & sBDEPKFieldName & "_" & CStr(iRowPointer)

                If oFieldColl.Contains(sTmpKey) Then

                    'The row value is in collection

                    oTmpTd = oFieldColl.Item(sTmpKey)

                    sPKFieldValue = oTmpTd.DBFieldValue


                    sTmpValue = sTmpValue & sPKFieldName & " = " & sPKFieldValue & " AND "
                    sReturnStmt = sReturnStmt & sPKFieldName & " , "

                Else
                    sTmpValue = sTmpValue & sPKFieldName & " = ???? AND "
                End If
            Next

            'Exclude the last AND

            If sTmpValue.Length > 0 Then
                ' Cutting at the last AND drops the trailing connector but keeps the space before
                ' it, so "A = 1 AND " becomes "A = 1 ".
                sTmpValue = sTmpValue.Substring(0, sTmpValue.LastIndexOf("AND"))
                sTmpValue = " WHERE " & sTmpValue
            End If

            If sReturnStmt.Length > 0 Then
                sReturnStmt = sReturnStmt.Substring(0, sReturnStmt.LastIndexOf(","))
            End If

            If (g_DatabaseType = DB_TYPE.ORACLE) Then
                sSelectStmt = "SELECT Count(*) into iCount FROM " & sTempBDEName & sTmpValue
            Else
                sSelectStmt = "SELECT @iCount = Count(*)  FROM " & sTempBDEName & sTmpValue
            End If


            'Return the Where condition
            PrepareWhereCondition = sTmpValue
        Catch ex As Exception
            General.WriteToLogFile("Error in PrepareWhereCondition at " & sCheckPoint & " " & ex.Message, 1, False, False)
        End Try
    End Function

    ''' <summary>
    ''' Copies each parent key entry into oFieldCol under the child's BDE name and row number, so
    ''' the child row's WHERE clause and INSERT include the parent key values; a key already present
    ''' for that row is left as it is.
    ''' </summary>
    Public Function AddParentPrimaryKeysToChild(ByVal sBDEName As String, _
                                                ByVal oParentPKColl As Collection, _
                                                ByVal iRowPointer As Integer, _
                                                ByRef oFieldCol As Collection) As Boolean
        ' Passes the parent PK fields to child
        ' SIR 20557 added paramter sBDEName
        Dim oParentPK As TABLEDATA
        Dim sCrucialFieldname As String
        Dim sCheckPoint As String = ""
        Dim sTmpKey As String = ""
        Dim sBDEFieldName As String = ""
        Dim sParentField As String
        Dim oParentSchema As MAPPINGSCHEMA


        Try
            For Each oParentPK In oParentPKColl
                oParentPK.RowPointer = iRowPointer
                'If we dont need to merge the Parent and the Child,
                '(i.e. if the Parent and the Child are theactual themselves!)
                'then add the BDE name of the child
                If Not MergeChildrenToParent() Then
                    oParentPK.BDEName = sBDEName
                Else
                End If

                sParentField = oParentPK.BDEFieldName
                sTmpKey = sBDEName & "_" & sParentField
                sCheckPoint = "processing " & sTmpKey
                ' This table matters: ProcessRecordNode calls this before the child's own fields
                ' are added, so parent keys start the child's row and MakeSQL names the row's
                ' statements after the first entry's table. Without a mapping under the child's
                ' name the entry keeps the parent's table.
                If g_MappingSchemaColl.Contains(sTmpKey) Then
                    oParentSchema = g_MappingSchemaColl.Item(sTmpKey)
                    oParentPK.DBTableName = oParentSchema.DBTableName
                End If

                sTmpKey = sBDEName & "_" & sParentField & "_" & CStr(iRowPointer)
                sCheckPoint = "processing " & sTmpKey
                If Not oFieldCol.Contains(sTmpKey) Then

                    oFieldCol.Add(oParentPK, sTmpKey)

                End If

                If (g_CurrentAppln = 4009) Then
                Else
                    'SIR-18555 : if Calendar code (CCAL) fix this
                    If sCurrentBDE = "Calendar_v2" And sParentField = "calendarCode" Then
                        sCheckPoint = "calendar special case"
                        sTmpKey = sBDEName & "_CCAL" & "_" & CStr(iRowPointer)
                        If Not oFieldCol.Contains(sTmpKey) Then

                            oParentPK.DBIsPKKey = Field_Type.PK
                            oParentPK.DBFieldName = "ract"
                            sCrucialFieldname = oParentPK.FieldValue.Substring(9, oParentPK.FieldValue.Length - 9)
                            oParentPK.DBFieldValue = "'" & sCrucialFieldname.Replace("'", "''") & "'"

                            oParentPK.BDEFieldName = "CCAL"
                            oParentPK.FieldValue = sCrucialFieldname

                            oFieldCol.Add(oParentPK, sTmpKey)

                        End If
                    End If


                End If
            Next
        Catch ex As Exception
            General.WriteToLogFile("Error in AddParentPrimaryKeysToChild at " & sCheckPoint & " " & ex.Message, 1, False, False)
        End Try

    End Function

    ''' <summary>
    ''' Writes the entries as change files, one XML file per run of entries from the same table. The
    ''' first PK entry of a run creates a VOMasterData root with COMP and TIME, a table element and
    ''' a key element carrying the key values, GENDATE and STATUS; every entry, key or not, also
    ''' becomes a child element named by its DB field holding its unformatted value. When the table
    ''' changes, the finished file is saved and the method calls itself from the current index, so
    ''' each table run gets a fresh document.
    ''' </summary>
    Public Function WriteChangeDataXMLForMobileService(ByVal oFieldsCollection As Collection, Optional ByVal iStartFrom As Integer = 1) As Boolean
        Dim icount As Integer
        Dim iIndex As Integer
        Dim iFieldCollCount As Integer
        Dim oFieldData As TABLEDATA
        Dim oPK_FieldColl As Collection
        Dim oCol As Collection
        Dim oXMLDoc_Main As XmlDocument
        Dim oXMLDoc As XmlDocument
        Dim oXMLWriter As XmlWriter

        Dim sTemp As String = ""
        Dim sTemp1 As String = ""
        Dim sFieldname As String
        Dim sFieldValue As String
        Dim sTableName As String
        Dim sXMLPath As String = ""
        Dim sDateTime As String
        Dim sCheckpoint As String
        Dim sPrevTableName As String = ""
        Dim sCurrFieldname As String = ""
        Dim sFooterValue As String = ""
        Dim sActionType As String = ""
        Dim sCurTableName As String = ""
        Dim sDateTimeStr As String
        Dim sServiceCenter As String = ""

        oPK_FieldColl = Nothing
        oXMLDoc = Nothing
        oXMLDoc_Main = Nothing
        oXMLWriter = Nothing

        Try

            WriteChangeDataXMLForMobileService = False

            sCheckpoint = "Coverting Date to UTC Format"
            ' The compact UTC stamp goes into TIME and GENDATE; the hyphenated form is used in
            ' file names, where colons are not allowed.
            sDateTime = System.DateTime.UtcNow.ToString("yyyyMMddHHmmss")
            sDateTimeStr = System.DateTime.UtcNow.ToString("yyyy-MM-dd HH-mm-ss")

            iFieldCollCount = oFieldsCollection.Count

            For iIndex = iStartFrom To iFieldCollCount

                oFieldData = oFieldsCollection(iIndex)

                sCurrFieldname = oFieldData.DBFieldName
                sFieldValue = oFieldData.DBFieldActualValue
                sTableName = oFieldData.DBTableName
                sXMLPath = sTableName
                sActionType = oFieldData.BDEActionType

                If oFieldData.DBIsPKKey = Field_Type.PK Then

                    sCheckpoint = "Processing PrimaryKey Field: " & sCurrFieldname

                    If oXMLDoc Is Nothing Then

                        oXMLDoc = New XmlDocument

                        oXMLDoc.LoadXml("<VOMasterData/>")

                        oXMLDoc.SelectSingleNode("VOMasterData").Attributes.Append(GetAttribute(oXMLDoc, "COMP", g_CompanyNumber))

                        oXMLDoc.SelectSingleNode("VOMasterData").Attributes.Append(GetAttribute(oXMLDoc, "TIME", sDateTime))

                        oXMLDoc.SelectSingleNode("VOMasterData").AppendChild(GetXMLNode(oXMLDoc, sTableName, ""))

                        ' For OBJECTS, CONFIGURATIONS and CONFIGURATIONTOPOBJECTS the table
                        ' element gets a SERVICECENTER attribute from the first MPDT or CWOC entry
                        ' in the whole collection.
                        If (isServiceCenterDependentTable(sTableName)) Then
                            'get the value of servicecenter field if the current table is servicecenter dependent Table
                            sServiceCenter = GetServiceCenterValue(sTableName, oFieldsCollection)
                            'add xmlattribute
                            oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName).Attributes.Append(GetAttribute(oXMLDoc, "SERVICECENTER", sServiceCenter))
                        End If

                        oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName).AppendChild(GetXMLNode(oXMLDoc, sCurrFieldname, ""))

                        ' Each key is an attribute named after itself on the key element; later
                        ' keys of the same table are inserted before GENDATE, so GENDATE and
                        ' STATUS stay last.
                        oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName & "/" & sCurrFieldname).Attributes.Append(GetAttribute(oXMLDoc, sCurrFieldname, sFieldValue))

                        ' sPrevTableName holds the first key's field name, which is the element
                        ' every later lookup navigates to.
                        sPrevTableName = sCurrFieldname

                        ''getting the footer(operation name) to update in the TRACKLOADSTATUS table

                        Select Case g_BDEActionTaken
                            Case "create"
                                sFooterValue = "I"
                            Case "change"

                                Select Case sActionType
                                    Case "create"
                                        sFooterValue = "I"
                                    Case "change"
                                        sFooterValue = "M"
                                    Case "delete"
                                        sFooterValue = "D"
                                    Case Else
                                        sFooterValue = "M"
                                End Select

                            Case "delete"
                                sFooterValue = "D"
                        End Select

                        oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName & "/" & sPrevTableName).Attributes.Append(GetAttribute(oXMLDoc, "GENDATE", sDateTime))

                        oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName & "/" & sPrevTableName).Attributes.Append(GetAttribute(oXMLDoc, "STATUS", sFooterValue))

                    Else

                        If (sCurTableName = sTableName) Then
                            oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName & "/" & sPrevTableName).Attributes.InsertBefore(GetAttribute(oXMLDoc, sCurrFieldname, sFieldValue), oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName & "/" & sPrevTableName).Attributes("GENDATE"))
                        End If

                    End If
                End If

                sCheckpoint = "Processing field: " & sCurrFieldname

                ' In SERVICECONTRACTS the DSCA column is written as a DESC element.
                If sTableName = "SERVICECONTRACTS" And sCurrFieldname = "DSCA" Then
                    sCurrFieldname = "DESC"
                End If

                ' ROOT is a scratch document collecting one element per entry; its children are
                ' imported under the key element when the file is written.
                If oXMLDoc_Main Is Nothing Then
                    'creating the xmldocument
                    oXMLDoc_Main = New XmlDocument
                    oXMLDoc_Main.LoadXml("<ROOT/>")
                    oXMLDoc_Main.SelectSingleNode("ROOT").AppendChild(GetXMLNode(oXMLDoc_Main, sCurrFieldname, sFieldValue))
                Else
                    oXMLDoc_Main.SelectSingleNode("ROOT").AppendChild(GetXMLNode(oXMLDoc_Main, sCurrFieldname, sFieldValue))
                End If

                ' Fields are appended to ROOT before the table check, so the import below leaves
                ' out the last one, the first field of the next table, where the recursive call
                ' starts.
                If (sCurTableName <> sTableName) And (sCurTableName <> "") And (sTableName <> "") Then
                    ''merge serviceContract XML with servicecontractline XML i.e prevdata with currentData
                    For icount = 0 To oXMLDoc_Main.SelectSingleNode("ROOT").ChildNodes.Count - 2
                        sCheckpoint = "Merging the first XML"
                        oXMLDoc.SelectSingleNode("VOMasterData/" & sCurTableName & "/" & sPrevTableName).AppendChild(oXMLDoc.ImportNode(oXMLDoc_Main.SelectSingleNode("ROOT").ChildNodes(icount), True))
                    Next

                    sCheckpoint = "Writing the XML to file"

                    ' The file is named after the table just finished, while the recursive call
                    ' starts a new document at the current entry.
                    sXMLPath = GetChangeXMLPath(sCurTableName, sDateTimeStr)

                    oXMLDoc.Save(sXMLPath)

                    ''Call this function recursively 
                    WriteChangeDataXMLForMobileService(oFieldsCollection, iIndex)

                    Exit Function

                Else
                    'next tableName and setting value for the key prevTableName
                    sCurTableName = sTableName
                End If

            Next

            sCheckpoint = "Merging the XML"
            'merge serviceContract XML with servicecontractline XML
            For icount = 0 To oXMLDoc_Main.SelectSingleNode("ROOT").ChildNodes.Count - 1
                oXMLDoc.SelectSingleNode("VOMasterData/" & sTableName & "/" & sPrevTableName).AppendChild(oXMLDoc.ImportNode(oXMLDoc_Main.SelectSingleNode("ROOT").ChildNodes(icount), True))
            Next

            sCheckpoint = "Writing the XML to file"
            ' At the end sXMLPath still holds the last entry's table name, so the final file is
            ' named after it; every ROOT element is imported this time.
            sXMLPath = GetChangeXMLPath(sXMLPath, sDateTimeStr)
            oXMLDoc.Save(sXMLPath)

            WriteChangeDataXMLForMobileService = True

        Catch ex As Exception

            General.WriteToLogFile("Exception occured in WriteChangeDataXMLForMobileService() : " & ex.Message, 1, False, False)
            WriteChangeDataXMLForMobileService = False

        End Try
    End Function


    ''' <summary>
    ''' The change file's path: the table name, a hyphen and the time, with "_1", "_2" ... added
    ''' while a file of that name is there, so that a file written in the same second for the
    ''' same table does not overwrite an earlier one.
    ''' </summary>
    Private Function GetChangeXMLPath(ByVal sTableName As String, ByVal sDateTimeStr As String) As String
        Dim iCount As Integer
        Dim sName As String = General.g_WebDirectoryPath & "\" & sTableName & "-" & sDateTimeStr
        GetChangeXMLPath = sName & ".xml"
        While GetFileInfo(GetChangeXMLPath).Exists
            iCount = iCount + 1
            GetChangeXMLPath = sName & "_" & iCount & ".xml"
        End While
    End Function

    ''' <summary>
    ''' Creates the attribute with the given name and value
    ''' </summary>
    ''' <param name="oXMLDocument">System.Xml.XmlDocument object reference in which attribute has to be added</param>
    ''' <param name="sFieldName">Name of the attribute</param>
    ''' <param name="sFieldValue">Value of the attribute</param>
    ''' <returns>System.Xml.XmlAttribute object reference</returns>
    ''' <remarks></remarks>
    Public Function GetAttribute(ByRef oXMLDocument As System.Xml.XmlDocument, ByVal sFieldName As String, ByVal sFieldValue As String) As System.Xml.XmlAttribute
        Try

            Dim oXmlAttribute As System.Xml.XmlAttribute = oXMLDocument.CreateAttribute(sFieldName)

            oXmlAttribute.Value = sFieldValue

            Return oXmlAttribute

        Catch ex As Exception

            General.WriteToLogFile("Exception occured in GetAttribute() : " & ex.Message, 1, False, False)

            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Creates the Xmlnode with the given name and value
    ''' </summary>
    ''' <param name="oXMLDocument">System.Xml.XmlDocument object reference in which node has to be added</param>
    ''' <param name="sFieldName">Name of the node</param>
    ''' <param name="sFieldValue">Value of the node</param>
    ''' <returns>System.Xml.XmlNode object reference created</returns>
    ''' <remarks></remarks>
    Public Function GetXMLNode(ByRef oXMLDocument As System.Xml.XmlDocument, ByVal sFieldName As String, ByVal sFieldValue As String) As System.Xml.XmlNode
        Try

            Dim oXmlNode As System.Xml.XmlNode = oXMLDocument.CreateNode(XmlNodeType.Element, sFieldName, "")

            ' Empty values and the text NULL, which ParseValueByDataType gives as the unformatted
            ' value of an empty date, leave the element without text.
            If sFieldValue.Length > 0 And sFieldValue <> "NULL" Then
                oXmlNode.InnerText = sFieldValue
            End If

            Return oXmlNode

        Catch ex As Exception

            General.WriteToLogFile("Exception occured in GetAttribute() : " & ex.Message, 1, False, False)

            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Returns the COMP value of the first tsparameters row, or "0" when there is none; Initalize
    ''' appends it to the web directory and AppendFieldNameAndValuesToSQL writes it into the COMP
    ''' column.
    ''' </summary>
    Public Function GetCompanyNumber() As String
        'Gets the company number from the server at runtime

        Dim oCMD As OdbcCommand
        Dim oRead As OdbcDataReader = Nothing
        Dim sSQL As String
        Dim sCompany As String = "0"
        Dim sCheckPoint As String = ""

        Try

            sCheckPoint = "creating command "
            sSQL = "SELECT COMP from tsparameters"
            oCMD = g_Connection.CreateCommand

            oCMD.CommandText = sSQL

            oRead = oCMD.ExecuteReader

            sCheckPoint = "reader executed "


            If oRead.Read() Then
                sCompany = oRead("comp").ToString
            End If
            oRead.Close()

        Catch ex As Exception
            General.WriteToLogFile("Error occured in GetCompanyNumber at: " & sCheckPoint & " " & ex.Message, 1, False, False)
            oRead.Close()
        End Try
        Return sCompany

    End Function

    Public Function ReadSSSFile(ByVal sSSSFile As Collection, _
                                ByRef sDSN As String, _
                                ByRef sUser As String, _
                                ByRef sPwd As String) As Boolean

    End Function

    'This function Encodes pwd sent
    'It also decodes pwd in encoded form.
    Public Function EncodePWD(ByVal sInputString As String) As String
        Dim sTempstring As String
        Dim sCharString As String
        Dim i As Integer

        'SIR 18035 Fix to supress special characters
        sCharString = Chr(1)

        EncodePWD = ""

        sTempstring = sInputString
        ' Encode/decode sTempstring with sCharString as code string
        For i = 1 To Len(sTempstring)
            ' Each character code is XORed with 1, so b (98) becomes c (99), and applying the
            ' function again restores the input.
            EncodePWD = EncodePWD & Chr _
               (Asc(Mid(sTempstring, i, 1)) Xor Asc(sCharString))
        Next i
    End Function

    ''' <summary>
    ''' True when ProcessRecordNode should ignore nested records for the current entity: always for
    ''' Warehouses, for InstallationCluster only when g_CurrentAppln is 1028, and for Employee only
    ''' when it is 4009. BusinessPartner has its own empty case and, like every other entity, gives
    ''' False.
    ''' </summary>
    Public Function ExcludeChildNodeProcess() As Boolean
        ExcludeChildNodeProcess = False
        Select Case sCurrentBDE
            Case "BusinessPartner"
            Case "InstallationCluster"
                If g_CurrentAppln = 1028 Then
                    ExcludeChildNodeProcess = True
                End If
            Case "Employee"
                If g_CurrentAppln = 4009 Then
                    ExcludeChildNodeProcess = True
                End If
            Case "Warehouses"
                ExcludeChildNodeProcess = True

        End Select
    End Function

    ''' <summary>
    ''' True for BusinessPartner and Warehouse: ProcessRecordNode then keeps nested records on the
    ''' parent's row number, so their fields join the parent's statement and key fields travel back
    ''' through oPK. The match is exact, so Warehouses is not merged.
    ''' </summary>
    Public Function MergeChildrenToParent() As Boolean
        MergeChildrenToParent = False
        Select Case sCurrentBDE
            Case "BusinessPartner"
                MergeChildrenToParent = True
            Case "Warehouse"
                MergeChildrenToParent = True
        End Select

    End Function

    'SIR-20671 : Check the datafield is a duplicate field if yes then add it one more time with a child value appeneded to the erpofield
    Private Function FillDuplicateFieldifAny(ByVal oCurrentRecord As TABLEDATA, ByVal oFieldColl As Collection) As Collection
        ' For each DuplicateField mapping whose tag equals the record's BDE name, ignoring case,
        ' and whose BDE field name begins with the record's DB field name, adds one more non-key
        ' entry for the same row under that mapping's key and DB column. The value is converted
        ' again from the original FieldValue with the mapping's sDataType, so one XML field can
        ' fill two columns in different forms. Returns the collection it was given; a conversion
        ' error or missing mapping propagates to ProcessRecordNode.
        Dim oMappingSchema As MAPPINGSCHEMA
        Dim oRow As TABLEDATA
        Dim oMainFields As MAPPINGSCHEMA
        Dim sKey As String
        Dim sActualValue As String = ""


        If g_DuplicateFieldCollection.Count = 0 Then
            FillDuplicateFieldifAny = oFieldColl
        End If

        For Each oMainFields In g_DuplicateFieldCollection

            If oCurrentRecord.BDEName.Equals(oMainFields.BDEXMLTagName, StringComparison.InvariantCultureIgnoreCase) Then

                oRow = oCurrentRecord

                sActualValue = ""

                If oMainFields.BDEFieldName.StartsWith(oCurrentRecord.DBFieldName) Then

                    'Will achieve this with incrementing pointer and rewriting as soon as a new pointer for the same fields comes in.


                    sKey = oMainFields.BDEXMLTagName & "_" & oMainFields.BDEFieldName & "_" & CStr(oCurrentRecord.RowPointer)

                    ' An existing key for that row is kept, so the first record to reach it wins.
                    If Not oFieldColl.Contains(sKey) Then

                        oRow.BDEFieldName = oMainFields.BDEFieldName
                        oRow.DBFieldName = oMainFields.DBFieldName

                        'Ensure that it is set down as a Data field
                        oRow.DBIsPKKey = Field_Type.NONE
                        'Prepare the new value by taking it from sval
                        oMappingSchema = g_MappingSchemaColl.Item(oMainFields.BDEXMLTagName & "_" & oMainFields.BDEFieldName)
                        'Record separator - since it is the child it should go as record?!
                        oRow.DBFieldValue = ParseValueByDataType(oMainFields.BDEFieldName, oCurrentRecord.FieldValue, oMappingSchema.sDataType, oMappingSchema.oEnum, sActualValue)

                        oRow.DBFieldActualValue = sActualValue

                        oFieldColl.Add(oRow, sKey)

                    End If

                End If

            End If

        Next
        Return oFieldColl
    End Function

    ''' <summary>
    ''' Called by ParseDataArea when eventHasMoreBatches is absent or empty: deletes rows of every
    ''' table tstables lists for sCurrentBDE that still have upd_Flag 1, stamps tstables, then sends
    ''' SYNEND and UPDTM, plus WTMB for list actions, through g_oStatusCallBack with the entity as
    ''' value. A failure is logged and the callback is skipped.
    ''' </summary>
    Private Function UpdateTableFlags() As Boolean

        Dim iCount As Integer
        Dim oCmd As OdbcCommand
        Dim oPk As Collection
        Dim oStatusTable As Hashtable
        Dim oReader As OdbcDataReader
        Dim sTableName As String = ""
        Dim sCheckPoint As String = ""
        Dim sSQL As String = ""
        Dim sCmd As String = ""
        Dim sTempSQL As String = ""
        oReader = Nothing
        UpdateTableFlags = False
        oStatusTable = New Hashtable

        Try

            sCmd = "Creating cmd object"
            oCmd = g_Connection.CreateCommand

            If iImplimentationType = General.IMPLIMENTATIONTYPE.BOLBOR Then
                sSQL = "SELECT Distinct tablename FROM tstables WHERE BDENameBOLBOR = ?"
            Else
                sSQL = "SELECT Distinct tablename FROM tstables WHERE BDENameBStudio = ?"
            End If

            oCmd.CommandText = sSQL
            oCmd.Parameters.AddWithValue("BDEName", If(sCurrentBDE, ""))
            sCmd = sSQL
            oReader = oCmd.ExecuteReader

            While oReader.Read
                sTableName = oReader.Item("tablename")
                ' All deletes go in one command; on Oracle the delimiter ends each one inside a
                ' BEGIN ... END block, on SQL Server the line breaks separate them. Rows written
                ' by MakeSQL carry upd_flag 0, so they are not removed here.
                sTempSQL = sTempSQL & "DELETE FROM " & sTableName & " WHERE upd_Flag = 1" & sOracleDelimitor & vbCrLf

            End While

            oReader.Close()
            ' Clearing the parameter lets the same command run the delete text, which has no
            ' placeholders.
            oCmd.Parameters.Clear()

            If sTempSQL.Length > 0 Then
                If g_DatabaseType = DB_TYPE.ORACLE Then sTempSQL = "BEGIN" & vbCrLf & sTempSQL & "END;"
                oCmd.CommandText = sTempSQL
                oCmd.ExecuteNonQuery()
                sCmd = "Delete where upd_Flag = 1 DONE"
            End If

            UpdateTstables(False)
            oStatusTable.Add("SYNEND", sCurrentBDE)
            oStatusTable.Add("UPDTM", sCurrentBDE)
            'Add WTMB message
            If g_BDEActionTaken = "list" Then
                oStatusTable.Add("WTMB", sCurrentBDE)
            End If
            g_oStatusCallBack(oStatusTable)

            UpdateTableFlags = True


        Catch ex As Exception
            General.WriteToLogFile("Error in UpdateTableFlags at " & sCmd & " " & ex.Message, 1, False, False)
            oReader.Close()
        End Try


    End Function
    '------------------------------------------------------------------------------------------------------------
    'Name   : UpdateTstables
    'Inputs : ResetIn_Use
    'Output : NONE
    'Purpose : This will update tstables for the table names that are currently being
    'returned, to set certain values. It can be extended to set any table
    'value whatsoever.
    ' ResetIn_Use is true if the in_use flags need to be reset to 0 by Synchronizer
    'on the error case. Else reset the other flags by device that are set by this function!
    '------------------------------------------------------------------------------------------------------------
    Private Sub UpdateTstables(ByVal ResetIn_Use As Boolean)


        ' Sets lutm, and for list actions also LastPL, on the tstables row whose ERPTableID column
        ' for the current implementation type equals sCurrentBDE. lutm uses UTC when
        ' g_CurrentAppln is 4009 and local time otherwise, while LastPL is always local. On ORACLE
        ' both are to_date expressions with the same pattern, elsewhere quoted text; errors are
        ' only logged.
        Dim oCmd As OdbcCommand
        Dim sCheckPoint As String = ""
        Dim sSQL As String
        Dim sUpdTm As String
        Dim sPL As String
        Dim sWhereClause As String
        Dim oRow As TABLEDATA

        sCheckPoint = ""
        Try
            oCmd = g_Connection.CreateCommand

            If g_CurrentAppln = 4009 Then
                'SetValue for Sync is UTC
                sUpdTm = System.DateTime.UtcNow.ToString("yyyy-MM-dd HH:mm:ss")
            Else
                sUpdTm = System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
            End If
            sCheckPoint = "date converted to UTC"

            If g_DatabaseType = DB_TYPE.ORACLE Then
                sUpdTm = "to_date('" & sUpdTm & "','yyyy-mm-dd hh24:mi:ss')" 'include seconds - SIR 20275
                sPL = "to_date('" & System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "','yyyy-mm-dd hh24:mi:ss')"
            Else
                sUpdTm = "'" & sUpdTm & "'"
                sPL = "'" & System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"

            End If

            'SIR 20832
            If getControlAreaAttribute("eventAction") = "list" Then

                sSQL = "Update tstables Set lutm = " & sUpdTm & ", LastPL = " & sPL

            Else
                sSQL = "Update tstables Set lutm = " & sUpdTm

            End If

            If iImplimentationType = General.IMPLIMENTATIONTYPE.BOLBOR Then
                sSQL = sSQL & " where ERPTableIDBOLBOR = ?"
            Else
                sSQL = sSQL & " where ERPTableIDBStudio = ?"
            End If

            oCmd.CommandText = sSQL
            oCmd.Parameters.AddWithValue("ERPTableID", If(sCurrentBDE, ""))
            sCheckPoint = sSQL
            oCmd.ExecuteNonQuery()
            sCheckPoint = "non query executed"
        Catch ex As Exception
            General.WriteToLogFile("Error in UpdateTstables at " & sCheckPoint & " " & Err.Description, 1, False, False)

        End Try
    End Sub

    'Utility function that converts given time to numeric equivalent without timezone
    Private Function ConvertTimeToNumeric(ByVal sValue As String) As String
        ' Parses the value and joins the hour, unpadded, to two-digit minutes: 09:05 gives 905,
        ' 14:30 gives 1430 and midnight gives 000. Text that cannot be parsed returns 0.
        Dim oDateTime As Date
        Dim sHour As String
        Dim sMinute As String
        Dim sTimeNumeric As String

        Try
            oDateTime = Date.Parse(sValue)
            sHour = oDateTime.Hour.ToString()
            sMinute = oDateTime.Minute.ToString()
            sTimeNumeric = sHour & sMinute
            'Single digit minutes 0 - 9 will be written as 05,09 and so forth
            'Instead of 5,9 for uniform match in Fleet application
            If oDateTime.Minute < 10 Then
                sTimeNumeric = sHour & "0" & sMinute
            End If
            Return sTimeNumeric

        Catch ex As Exception
            Return "0"
        End Try
    End Function

    Private Function isServiceCenterDependentTable(ByVal sTable As String) As Boolean

        ' Names the tables whose change files carry a SERVICECENTER attribute.
        Select Case sTable
            'servicecenter dependent tables
            Case "OBJECTS", "CONFIGURATIONS", "CONFIGURATIONTOPOBJECTS"
                Return True
            Case Else
                Return False
        End Select
    End Function


    Private Function GetServiceCenterValue(ByVal sTableName As String, ByVal oFieldsCollection As Collection) As String


        ' Returns the unformatted value of the first entry in the whole collection whose DB field
        ' is MPDT for OBJECTS or CWOC for the two configuration tables, whatever that entry's
        ' table; "" when none matches.
        Dim iIndex As Integer
        Dim iFieldCollCount As Integer
        Dim oFieldData As TABLEDATA
        Dim sTmp As String = ""
        Dim sTmp1 As String = ""
        Dim sFieldname As String = ""
        Dim sFieldValue As String = ""
        Dim sCrucialFieldName As String = ""
        Dim sCheckPoint As String = ""

        GetServiceCenterValue = ""
        Try

            sCheckPoint = "starting loop for fields"
            'each loop for all fields
            Select Case sTableName

                Case "OBJECTS"
                    sCrucialFieldName = "MPDT"
                Case "CONFIGURATIONS"
                    sCrucialFieldName = "CWOC"
                Case "CONFIGURATIONTOPOBJECTS"
                    sCrucialFieldName = "CWOC"

            End Select


            iFieldCollCount = oFieldsCollection.Count

            For iIndex = 1 To iFieldCollCount

                oFieldData = oFieldsCollection(iIndex)
                sFieldname = oFieldData.DBFieldName

                If sFieldname = sCrucialFieldName Then
                    'get the actualValue from crucial field
                    GetServiceCenterValue = oFieldData.DBFieldActualValue
                    Exit For
                End If
            Next
        Catch ex As Exception
            GetServiceCenterValue = ""
            General.WriteToLogFile("error in GetServiceCenterValue at checkpoint" & sCheckPoint, 1, False, False)
        End Try
    End Function

#End Region

End Class
