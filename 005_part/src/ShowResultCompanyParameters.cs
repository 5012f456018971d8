/*
 * Holds the reply of the company parameters show call: an Int32 return value, a
 * RecordSetCompanyParameters element and a BaanErrorDoc element. The static constructor registers
 * the two element types as dependencies, then maps each tag to its member slot and element-type
 * position. Accessors reach the base class by slot index. The element getters wrap the stored
 * business object in a new typed instance on each call, or return null when the slot holds none.
 */
using System;
using OpenWorld.Adapter.Boi;
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ShowResultCompanyParameters : OpenWorld.Adapter.Boi.BusinessObject {
    public static string _TAG_NAME = "tsboidll350006.show";

    private static string _TYPE_NAME = Type.GetType("ShowResultCompanyParameters").AssemblyQualifiedName;

    /// <summary>
    /// This is the same text as _TAG_NAME and as the called method name, so the scalar return value
    /// is tagged with the method's own name.
    /// </summary>
    private static string TAG_ShowRetval = "tsboidll350006.show";

    private static string TAG_RecordSetCompanyParameters = "recordsetcompanyparameters";
    private static string TAG_BaanErrorDoc = BaanErrorDoc._TAG_NAME;

    private static int m_ShowRetval = 0;

    /// <summary>
    /// Slots 0 to 2 give s_memberCount 3. Only the two element members need entries in
    /// s_typeElements, hence s_typeCount 2.
    /// </summary>
    private static int m_RecordSetCompanyParameters = 1;
    private static int c_RecordSetCompanyParameters = 0;
    private static int m_BaanErrorDoc = 2;
    private static int c_BaanErrorDoc = 1;

    private static int s_memberCount = 3;
    private static int s_vectorCount = 0;
    private static int s_typeCount = 2;
    private static Type[] s_typeElements = new Type[ s_typeCount ];
    static ShowResultCompanyParameters() {
        // These positions must match the c_ values: 0 for the record set and 1 for the error
        // document.
        s_typeElements[0] = RecordSetCompanyParameters.initializeClass();
        s_typeElements[1] = BaanErrorDoc.initializeClass();
        setNames( Type.GetType( _TYPE_NAME ), _TAG_NAME, "ShowResultCompanyParameters" );
        setDependencies( Type.GetType( _TYPE_NAME ), s_typeElements );
        initializeTypeInfo( _TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount,
        s_typeElements,  false );
        // The return value gets -1 instead of a type position because it is a plain Int32 with no
        // entry in s_typeElements.
        registerTagName( _TYPE_NAME, TAG_ShowRetval, m_ShowRetval,
        -1, -1 );
        registerTagName( _TYPE_NAME, TAG_RecordSetCompanyParameters, m_RecordSetCompanyParameters,
        -1, c_RecordSetCompanyParameters );
        registerTagName( _TYPE_NAME, TAG_BaanErrorDoc, m_BaanErrorDoc,
        -1, c_BaanErrorDoc );
    }
    public ShowResultCompanyParameters() : base( _TYPE_NAME ) {
    }
    public ShowResultCompanyParameters( BusinessObject bo ) : base( bo ) {
    }
    /// <summary>
    /// Reads slot 0 as TypeCode.Int32 and casts the boxed result to int.
    /// </summary>
    public int getShowRetval() { return ((int) getPrimalMember( TypeCode.Int32, m_ShowRetval, null, true ) ); }
    public bool hasShowRetval() { return hasMember( m_ShowRetval ); }
    public void setShowRetval( int p_ShowRetval ) {
        setPrimalMember( TypeCode.Int32, m_ShowRetval, p_ShowRetval,
            TAG_ShowRetval, true );
    }
    public RecordSetCompanyParameters getRecordSetCompanyParameters() {
        OpenWorld.Adapter.Boi.BusinessObject bo = getMemberElement( m_RecordSetCompanyParameters );
        return ( ( bo != null ) ? new RecordSetCompanyParameters( bo ) : null );
    }
    public bool hasRecordSetCompanyParameters() { return hasMember( m_RecordSetCompanyParameters ); }
    public void setRecordSetCompanyParameters( RecordSetCompanyParameters p_RecordSetCompanyParameters ) {
        setMemberBusinessElement( m_RecordSetCompanyParameters, p_RecordSetCompanyParameters );
    }
    public BaanErrorDoc getBaanErrorDoc() {
        OpenWorld.Adapter.Boi.BusinessObject bo = getMemberElement( m_BaanErrorDoc );
        return ( ( bo != null ) ? new BaanErrorDoc( bo ) : null );
    }
    public bool hasBaanErrorDoc() { return hasMember( m_BaanErrorDoc ); }
    public void setBaanErrorDoc( BaanErrorDoc p_BaanErrorDoc ) {
        setMemberBusinessElement( m_BaanErrorDoc, p_BaanErrorDoc );
    }
    public static Type initializeClass() { return Type.GetType( _TYPE_NAME ); }
}
