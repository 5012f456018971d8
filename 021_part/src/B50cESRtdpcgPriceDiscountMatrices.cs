using System;

[System.Runtime.InteropServices.ClassInterfaceAttribute(
	System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class PriceDiscountMatricesIterator
{
	// Private implementation of the iterator
	private OpenWorld.Adapter.Boi.Iterator m_impl;

	public PriceDiscountMatricesIterator(
		OpenWorld.Adapter.Boi.Iterator pImpl)
	{
		m_impl = pImpl;
	}

	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	public PriceDiscountMatrices nextElement()
	{
		return new PriceDiscountMatrices(m_impl.nextElement());
	}

	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
}

//************************************************************
//**** PriceDiscountMatricesManager
//************************************************************

/**
 * Class PriceDiscountMatricesManager is the factory for PriceDiscountMatrices business objects
 */
[System.Runtime.InteropServices.ClassInterfaceAttribute(
	System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class PriceDiscountMatricesManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
	/**
	 * Default constructor
	 */
	public PriceDiscountMatricesManager()
		: base()
	{
	}

	/** 
	 * Builds a list of all the members of this business object in the given key range.
	 *@param p_FromMatrixType
	 *@param p_ToMatrixType
	 *@param p_FromMatrixLevel
	 *@param p_ToMatrixLevel
	 *@param p_FromMatrixDefinition
	 *@param p_ToMatrixDefinition
	 *@param p_FromSequence
	 *@param p_ToSequence
	 *@return an iterator containing the list of resulting members
	 */
	public PriceDiscountMatricesIterator List(
		byte p_FromMatrixType, byte p_ToMatrixType, byte p_FromMatrixLevel, byte p_ToMatrixLevel, string p_FromMatrixDefinition, string p_ToMatrixDefinition, int p_FromSequence, int p_ToSequence)
	{
		string[] parameters = {
			p_FromMatrixType.ToString(),
			p_ToMatrixType.ToString(),
			p_FromMatrixLevel.ToString(),
			p_ToMatrixLevel.ToString(),
			p_FromMatrixDefinition,
			p_ToMatrixDefinition,
			p_FromSequence.ToString(),
			p_ToSequence.ToString(),
		};

		return new PriceDiscountMatricesIterator(baanSqlQueryIterator(s_bsq_List, parameters));
	}

	/** 
	 * Add a list request for the specified business object to the pending requests for this manager.
	 * Allows batch execution of many requests in one single invocation.
	 *@param p_FromMatrixType
	 *@param p_ToMatrixType
	 *@param p_FromMatrixLevel
	 *@param p_ToMatrixLevel
	 *@param p_FromMatrixDefinition
	 *@param p_ToMatrixDefinition
	 *@param p_FromSequence
	 *@param p_ToSequence
	*/
	public void addList(
		byte p_FromMatrixType, byte p_ToMatrixType, byte p_FromMatrixLevel, byte p_ToMatrixLevel, string p_FromMatrixDefinition, string p_ToMatrixDefinition, int p_FromSequence, int p_ToSequence)
	{
		string[] parameters = {
			p_FromMatrixType.ToString(),
			p_ToMatrixType.ToString(),
			p_FromMatrixLevel.ToString(),
			p_ToMatrixLevel.ToString(),
			p_FromMatrixDefinition,
			p_ToMatrixDefinition,
			p_FromSequence.ToString(),
			p_ToSequence.ToString(),
		};

		addBaanSqlQuery(s_bsq_List, parameters);
	}

	/** 
	 * Get the specified business object.
	 *@param p_ThisMatrixType
	 *@param p_ThisMatrixLevel
	 *@param p_ThisMatrixDefinition
	 *@param p_ThisSequence
	 *@return the requested business object, else <code>null</code>
	 */
	public PriceDiscountMatrices Show(
		byte p_ThisMatrixType, byte p_ThisMatrixLevel, string p_ThisMatrixDefinition, int p_ThisSequence)
	{
		string[] parameters = {
			p_ThisMatrixType.ToString(),
			p_ThisMatrixLevel.ToString(),
			p_ThisMatrixDefinition,
			p_ThisSequence.ToString(),
		};

		OpenWorld.Adapter.Boi.BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, parameters);
		return bo != null ? new PriceDiscountMatrices(bo) : null;
	}

	/** 
	 * Add a show request for the specified business object to the pending requests for this manager.
	 * Allows batch execution of many requests in one single invocation.
	 *@param p_ThisMatrixType
	 *@param p_ThisMatrixLevel
	 *@param p_ThisMatrixDefinition
	 *@param p_ThisSequence
	*/
	public void addShow(
		byte p_ThisMatrixType, byte p_ThisMatrixLevel, string p_ThisMatrixDefinition, int p_ThisSequence)
	{
		string[] parameters = {
			p_ThisMatrixType.ToString(),
			p_ThisMatrixLevel.ToString(),
			p_ThisMatrixDefinition,
			p_ThisSequence.ToString(),
		};

		addBaanSqlQuery(s_bsq_Show, parameters);
	}

	/** 
	 * Return the list of all the types concerned by this manager
	 *@return the list of types
	 */
	protected override Type[] getBusinessObjectTypes()
	{
		PriceDiscountMatrices.initializeClass();
		return s_businessObjectTypes;
	}

	/** 
	 * static array of all the requests concerned by this manager
	 */
	static Type[] s_businessObjectTypes = {
		Type.GetType("PriceDiscountMatrices"),
	};

	/** 
	 * definition of the sql request List
	 */
	static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_List = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec (
		"select tdpcg030.* from tdpcg030 where tdpcg030._index1 inrange {:FromMatrixType,:FromMatrixLevel,:FromMatrixDefinition,:FromSequence} and {:ToMatrixType,:ToMatrixLevel,:ToMatrixDefinition,:ToSequence}", 
		"List",
		null, // No specific layout
		Type.GetType("PriceDiscountMatrices")
	);

	/** 
	 * definition of the sql request Show
	 */
	static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec (
		"select tdpcg030.* from tdpcg030 where tdpcg030.maty = :ThisMatrixType and tdpcg030.malv = :ThisMatrixLevel and tdpcg030.made = :ThisMatrixDefinition and tdpcg030.prse = :ThisSequence", 
		"Show",
		null, // No specific layout
		Type.GetType("PriceDiscountMatrices")
	);

	/** 
	 * parameters of the sql requests
	 */
	static PriceDiscountMatricesManager()
	{
		s_bsq_List.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] {
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromMatrixType", "ui1", "tdpcg030.maty"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToMatrixType", "ui1", "tdpcg030.maty"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromMatrixLevel", "ui1", "tdpcg030.malv"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToMatrixLevel", "ui1", "tdpcg030.malv"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromMatrixDefinition", "string", "tdpcg030.made"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToMatrixDefinition", "string", "tdpcg030.made"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromSequence", "i4", "tdpcg030.prse"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToSequence", "i4", "tdpcg030.prse"),
		});

		s_bsq_Show.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] {
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ThisMatrixType", "ui1", "tdpcg030.maty"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ThisMatrixLevel", "ui1", "tdpcg030.malv"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ThisMatrixDefinition", "string", "tdpcg030.made"),
			new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ThisSequence", "i4", "tdpcg030.prse"),
		});
	}

}
