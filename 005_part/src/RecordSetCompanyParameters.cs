/*
 * Describes a record set element that holds one CompanyParameters member and registers that layout
 * with the base business object machinery once, in the static constructor. An instance either
 * starts empty under this type name or wraps an existing business object. The accessors read and
 * write the single member by its slot index.
 */
using System;
using OpenWorld.Adapter.Boi;
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class RecordSetCompanyParameters : OpenWorld.Adapter.Boi.BusinessObject {
    public static string _TAG_NAME = "recordsetcompanyparameters";

    private static string _TYPE_NAME = Type.GetType("RecordSetCompanyParameters").AssemblyQualifiedName;

    private static string TAG_CompanyParameters = CompanyParameters._TAG_NAME;

    /// <summary>
    /// m_ is the member slot and c_ is the position of that member's type in s_typeElements. Both
    /// are 0 because there is one member and one element type.
    /// </summary>
    private static int m_CompanyParameters = 0;
    private static int c_CompanyParameters = 0;

    private static int s_memberCount = 1;
    private static int s_vectorCount = 0;
    private static int s_typeCount = 1;
    private static Type[] s_typeElements = new Type[ s_typeCount ];
    static RecordSetCompanyParameters() {
        // Makes CompanyParameters initialize first, because the setDependencies call below lists
        // it as a dependency of this type.
        s_typeElements[0] = CompanyParameters.initializeClass();
        setNames( Type.GetType( _TYPE_NAME ), _TAG_NAME, "RecordSetCompanyParameters" );
        setDependencies( Type.GetType( _TYPE_NAME ), s_typeElements );
        initializeTypeInfo( _TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount,
        s_typeElements,  false );
        registerTagName( _TYPE_NAME, TAG_CompanyParameters, m_CompanyParameters,
        -1, c_CompanyParameters );
    }
    public RecordSetCompanyParameters() : base( _TYPE_NAME ) {
    }
    public RecordSetCompanyParameters( BusinessObject bo ) : base( bo ) {
    }
    public CompanyParameters getCompanyParameters() {
        OpenWorld.Adapter.Boi.BusinessObject bo = getMemberElement( m_CompanyParameters );
        return ( ( bo != null ) ? new CompanyParameters( bo ) : null );
    }
    public bool hasCompanyParameters() { return hasMember( m_CompanyParameters ); }
    public void setCompanyParameters( CompanyParameters p_CompanyParameters ) {
        setMemberBusinessElement( m_CompanyParameters, p_CompanyParameters );
    }
    public static Type initializeClass() { return Type.GetType( _TYPE_NAME ); }
}
