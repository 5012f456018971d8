''' <summary>
''' Defines a callback type that receives a Hashtable and returns nothing.
''' </summary>
Public Delegate Sub UpdateSyncStatus(ByVal oColl As Hashtable)
