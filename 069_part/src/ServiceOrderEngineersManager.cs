	using System;
	using OpenWorld.Adapter.Boi;
	/// <summary>
	/// Document Control SO_Personnel
	/// </summary>
	
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
	public class ServiceOrderEngineersManager : BusinessObjectManager
	{
		static private Type[] s_businessObjectTypes = new Type []{Type.GetType("ServiceOrderEngineers")};
		
		// named query spec definitions
		private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec("select tssoc205.* from tssoc205 where tssoc205._index1 inrange {:FromServiceOrder,:FromLineNumber} and {:ToServiceOrder,:ToLineNumber}", "list", null, Type.GetType("ServiceOrderEngineers"));
		
		static ServiceOrderEngineersManager()
		{
			s_bsq_list.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec []{new BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceOrder", "string", "tssoc205.orno"), new BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceOrder", "string", "tssoc205.orno"), new BusinessObjectManager.BaanSqlQueryParameterSpec("FromLineNumber", "i2", "tssoc205.line"), new BusinessObjectManager.BaanSqlQueryParameterSpec("ToLineNumber", "i2", "tssoc205.line")});
		}
		
		public ServiceOrderEngineersManager():base()
		{
		}
		
		/// <summary>
		/// List Service Person Engineers using a key range
		/// :input   p_FromServiceOrder
		/// :input   p_ToServiceOrder
		/// :input   p_FromLineNumber
		/// :input   p_ToLineNumber
		/// </summary>
		public ServiceOrderEngineersIterator  list(String p_FromServiceOrder, String p_ToServiceOrder, Int16 p_FromLineNumber, Int16 p_ToLineNumber)
		{
			return new ServiceOrderEngineersIterator(baanSqlQueryIterator(s_bsq_list, new String [] {p_FromServiceOrder, p_ToServiceOrder, p_FromLineNumber.ToString(), p_ToLineNumber.ToString()}));
		}
		/// <summary>
		/// List Service Person Engineers using a key range
		/// :input   p_FromServiceOrder
		/// :input   p_ToServiceOrder
		/// :input   p_FromLineNumber
		/// :input   p_ToLineNumber
		/// </summary>
		public void  addList(String p_FromServiceOrder, String p_ToServiceOrder, Int16 p_FromLineNumber, Int16 p_ToLineNumber)
		{
			addBaanSqlQuery(s_bsq_list, new String [] {p_FromServiceOrder, p_ToServiceOrder, p_FromLineNumber.ToString(), p_ToLineNumber.ToString()});
		}
		
		protected override Type[] getBusinessObjectTypes()
		{
			ServiceOrderEngineers.initializeClass();
			return s_businessObjectTypes;
		}
	}
