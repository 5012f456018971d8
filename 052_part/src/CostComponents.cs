/*
 * Maps records of table tcmcs048 to a BusinessObject with two string members and one byte member,
 * and lists them by a range of cost component codes. The static constructor of CostComponents
 * registers the type name, table tag, member count and each tag-to-index pairing with
 * BusinessObject; the getters and setters then address members only by those indexes.
 * CostComponentsManager builds one parameterized query at type initialization. list runs that
 * query and wraps the resulting Iterator in CostComponentsIterator, which turns each raw element
 * into a CostComponents. addList only hands the same query and parameters to the manager.
 */
using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class CostComponents : BusinessObject
  {
    public static String _TAG_NAME;
    private static String _TYPE_NAME;
    private static String TAG_CostComponent;
    private static String TAG_Description;
    private static String TAG_CostType;
    /// <summary>
    /// Member indexes 0, 1 and 2, assigned in the static constructor; each must match the index
    /// passed to registerTagName for the corresponding TAG_ string.
    /// </summary>
    private static int m_CostComponent;
    private static int m_Description;
    private static int m_CostType;
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;

    /// <summary>
    /// _TYPE_NAME is already set here because the static constructor runs before the first instance
    /// is built.
    /// </summary>
    public CostComponents(): base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps an existing object; nextElement in the iterator uses this to expose raw query results
    /// as CostComponents.
    /// </summary>
    public CostComponents(BusinessObject bo) : base(bo)
    {
    }

    public String getCostComponent()
    {
        return (String)getPrimalMember(TypeCode.String, m_CostComponent, null, true);
    }

    public Boolean hasCostComponent()
    {
        return hasMember(m_CostComponent);
    }

    public void setCostComponent(String p_CostComponent)
    {
        setPrimalMember(TypeCode.String, m_CostComponent, p_CostComponent, TAG_CostComponent, true);
    }

    public String getDescription()
    {
        return (String)getPrimalMember(TypeCode.String, m_Description, null, true);
    }

    public Boolean hasDescription()
    {
        return hasMember(m_Description);
    }

    public void setDescription(String p_Description)
    {
        setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }

    public Byte getCostType()
    {
        // The unboxing cast succeeds only if the stored value is a boxed Byte.
        return (Byte)getPrimalMember(TypeCode.Byte, m_CostType, null, true);
    }

    public Boolean hasCostType()
    {
        return hasMember(m_CostType);
    }

    public void setCostType(Byte p_CostType)
    {
        setPrimalMember(TypeCode.Byte, m_CostType, p_CostType, TAG_CostType, true);
    }

    public static Type initializeClass()
    {
        // Reading _TYPE_NAME triggers the static constructor first, so calling this guarantees
        // registration has happened.
        return Type.GetType(CostComponents._TYPE_NAME);
    }

    static CostComponents()
    {
        CostComponents._TAG_NAME = "tcmcs048";
        // An unqualified name like this resolves only against the calling assembly or the core
        // library.
        CostComponents._TYPE_NAME = Type.GetType("CostComponents").AssemblyQualifiedName;
        CostComponents.TAG_CostComponent = "cpcp";
        CostComponents.TAG_Description = "dsca";
        CostComponents.TAG_CostType = "cref";
        CostComponents.m_CostComponent = 0;
        CostComponents.m_Description = 1;
        CostComponents.m_CostType = 2;
        CostComponents.s_memberCount = 3;
        CostComponents.s_vectorCount = 0;
        CostComponents.s_typeCount = 0;
        // s_typeCount is 0, so this is an empty array and no dependent types are declared.
        CostComponents.s_typeElements = new Type[CostComponents.s_typeCount];
        Type.GetType(CostComponents._TYPE_NAME);
        BusinessObject.setNames(Type.GetType(CostComponents._TYPE_NAME), new string[] {
            CostComponents._TAG_NAME,
            "CostComponents"
        });
        BusinessObject.setDependencies(Type.GetType(CostComponents._TYPE_NAME), CostComponents.s_typeElements);
        BusinessObject.initializeTypeInfo(CostComponents._TYPE_NAME, CostComponents._TAG_NAME, CostComponents.s_memberCount, CostComponents.s_vectorCount, CostComponents.s_typeElements, false);
        // Ties tag "cpcp" to index 0, "dsca" to 1 and "cref" to 2, matching the m_ fields.
        BusinessObject.registerTagName(CostComponents._TYPE_NAME, CostComponents.TAG_CostComponent, CostComponents.m_CostComponent, -1, -1);
        BusinessObject.registerTagName(CostComponents._TYPE_NAME, CostComponents.TAG_Description, CostComponents.m_Description, -1, -1);
        BusinessObject.registerTagName(CostComponents._TYPE_NAME, CostComponents.TAG_CostType, CostComponents.m_CostType, -1, -1);
    }
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class CostComponentsIterator
{
    private Iterator m_impl;

    public CostComponentsIterator(Iterator pImpl)
    {
        this.m_impl = pImpl;
    }

    public Boolean hasMoreElements()
    {
        return this.m_impl.hasMoreElements();
    }

    /// <summary>
    /// Each call builds a new wrapper around the next element.
    /// </summary>
    public CostComponents nextElement()
    {
        return new CostComponents(this.m_impl.nextElement());
    }

    public void setFetchSize(int iSize)
    {
        this.m_impl.setFetchSize(iSize);
    }
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class CostComponentsManager : BusinessObjectManager
{
    private static Type[] s_businessObjectTypes;
    private static BaanSqlQuerySpec s_bsq_list;

    public CostComponentsManager()
    {
    }

    /// <summary>
    /// The array order, from then to, must match the order of the parameter specs set in the static
    /// constructor.
    /// </summary>
    public CostComponentsIterator list(String p_fromCostComponent, String p_toCostComponent)
    {
        string[] p_parameters = new string[] {
            p_fromCostComponent,
            p_toCostComponent
        };
        return new CostComponentsIterator(this.baanSqlQueryIterator(CostComponentsManager.s_bsq_list, p_parameters));
    }

    /// <summary>
    /// Registers the query with the manager instead of running it, so no iterator is returned.
    /// </summary>
    public void addList(String p_fromCostComponent, String p_toCostComponent)
    {
        string[] p_parameters = new string[] {
            p_fromCostComponent,
            p_toCostComponent
        };
        this.addBaanSqlQuery(CostComponentsManager.s_bsq_list, p_parameters);
    }

    protected override Type[] getBusinessObjectTypes()
    {
        // Forces CostComponents to finish registration before its type is handed to the manager.
        CostComponents.initializeClass();
        return CostComponentsManager.s_businessObjectTypes;
    }

    static CostComponentsManager()
    {
        CostComponentsManager.s_businessObjectTypes = new Type[] {
            Type.GetType("CostComponents")
        };
        BusinessObjectManager.BaanSqlQueryLayoutSpec p_layout = (BusinessObjectManager.BaanSqlQueryLayoutSpec)null;
        // The query selects every column of tcmcs048 with _index1 between the two placeholders; no
        // layout spec is supplied.
        CostComponentsManager.s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec("select tcmcs048.* from tcmcs048 where tcmcs048._index1 inrange {:fromCostComponent} and {:toCostComponent}", "list", p_layout, Type.GetType("CostComponents"));
        BusinessObjectManager.BaanSqlQueryParameterSpec[] p_parameters = new BusinessObjectManager.BaanSqlQueryParameterSpec[2];
        // Both bounds are strings checked against column cpcp, the same tag that CostComponent
        // maps to.
        p_parameters[0] = new BusinessObjectManager.BaanSqlQueryParameterSpec("fromCostComponent", "string", "tcmcs048.cpcp");
        p_parameters[1] = new BusinessObjectManager.BaanSqlQueryParameterSpec("toCostComponent", "string", "tcmcs048.cpcp");
        CostComponentsManager.s_bsq_list.setParameters(p_parameters);
    }
}
