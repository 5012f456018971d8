// Stands in for BusinessObjectManager, its query and call specs, ScopeValue and Iterator
// of the outside client library OpenWorld.Adapter.Boi. Written from the parts' call sites only.
// Queries and ERP function calls go to the stand-in back end (OpenWorld.Adapter.ErpBackEnd).
// The queued add* forms are run by the public member runQueuedQueries().
using System;
using System.Collections.Generic;
using System.Globalization;
using OpenWorld.Adapter;

namespace OpenWorld.Adapter.Boi
{
	public enum ScopeValue { IN, OUT, INOUT, OUTPUT, LOCAL, ELEMENT, Variable, BaanVariable, Block }

	public class Iterator
	{
		readonly List<BusinessObject> m_elements;
		int m_next;
		int m_fetchSize = -1;

		internal Iterator(List<BusinessObject> elements)
		{
			m_elements = elements;
		}

		public bool hasMoreElements()
		{
			return m_next < m_elements.Count;
		}

		public BusinessObject nextElement()
		{
			if (m_next >= m_elements.Count)
				throw new InvalidOperationException("No more elements");
			return m_elements[m_next++];
		}

		// All results are held in memory already; the fetch size is only kept.
		public void setFetchSize(int size)
		{
			m_fetchSize = size;
		}
	}

	public class BusinessObjectManager
	{
		readonly List<KeyValuePair<BaanSqlQuerySpec, object[]>> m_queue = new List<KeyValuePair<BaanSqlQuerySpec, object[]>>();
		bool m_typesInitialized;

		protected virtual Type[] getBusinessObjectTypes()
		{
			return new Type[0];
		}

		void InitializeTypes()
		{
			if (m_typesInitialized)
				return;
			foreach (Type t in getBusinessObjectTypes())
				if (t != null)
					BusinessObject.Info(t);
			m_typesInitialized = true;
		}

		protected Iterator baanSqlQueryIterator(BaanSqlQuerySpec spec, params object[] parameters)
		{
			InitializeTypes();
			return new Iterator(ErpBackEnd.Query(spec, parameters));
		}

		protected BusinessObject baanSqlQueryBusinessObject(BaanSqlQuerySpec spec, params object[] parameters)
		{
			InitializeTypes();
			List<BusinessObject> result = ErpBackEnd.Query(spec, parameters);
			return result.Count > 0 ? result[0] : null;
		}

		protected void addBaanSqlQuery(BaanSqlQuerySpec spec, params object[] parameters)
		{
			m_queue.Add(new KeyValuePair<BaanSqlQuerySpec, object[]>(spec, parameters));
		}

		// Runs the queries queued by the add* forms, in the order queued, empties the queue
		// and returns one iterator over all their results (each one an object of its query's type).
		public Iterator runQueuedQueries()
		{
			InitializeTypes();
			List<BusinessObject> all = new List<BusinessObject>();
			List<KeyValuePair<BaanSqlQuerySpec, object[]>> queued = new List<KeyValuePair<BaanSqlQuerySpec, object[]>>(m_queue);
			m_queue.Clear();
			foreach (KeyValuePair<BaanSqlQuerySpec, object[]> q in queued)
				all.AddRange(ErpBackEnd.Query(q.Key, q.Value));
			return new Iterator(all);
		}

		protected BusinessObject baanDllCallBusinessObject(BaanDllCallSpec spec, string[] values, BusinessObject[] businessObjects)
		{
			InitializeTypes();
			return ErpBackEnd.Call(spec.Method, spec.Parameters, values, businessObjects, spec.Type);
		}

		protected Iterator queryByDllIterator(QueryByDllSpec spec, string[] values, BusinessObject[] businessObjects)
		{
			InitializeTypes();
			return new Iterator(ErpBackEnd.CallForList(spec.Method, spec.Parameters, values, businessObjects, spec.Type));
		}

		protected static string DateTime2String(DateTime value)
		{
			return value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
		}

		public class BaanSqlQuerySpec
		{
			internal readonly string Sql, Name;
			internal readonly Type Type;
			internal BaanSqlQueryParameterSpec[] Parameters = new BaanSqlQueryParameterSpec[0];
			public BaanSqlQueryLayoutSpec layoutDef;

			public BaanSqlQuerySpec(string sql, string name, BaanSqlQueryLayoutSpec layout, Type type)
			{
				Sql = sql;
				Name = name;
				layoutDef = layout;
				Type = type;
			}

			public void setParameters(BaanSqlQueryParameterSpec[] parameters)
			{
				Parameters = parameters;
			}
		}

		public class BaanSqlQueryParameterSpec
		{
			internal readonly string Name, DataType, Column;

			public BaanSqlQueryParameterSpec(string name, string dataType, string column)
			{
				Name = name;
				DataType = dataType;
				Column = column;
			}
		}

		public class BaanSqlQueryLayoutSpec
		{
			internal readonly string Tag;
			internal BaanSqlQuerySubLayoutSpec[] SubLayouts = new BaanSqlQuerySubLayoutSpec[0];

			public BaanSqlQueryLayoutSpec(string tag, bool flag)
			{
				Tag = tag;
			}

			public void setSubLayouts(BaanSqlQuerySubLayoutSpec[] subLayouts)
			{
				SubLayouts = subLayouts;
			}
		}

		// A query run for each result row, its parameters taken from the row's columns of
		// the same names, its results put into the row object's member tagged like the layout.
		public class BaanSqlQuerySubLayoutSpec
		{
			internal readonly BaanSqlQueryLayoutSpec Layout;
			internal readonly BaanSqlQuerySpec Query;

			public BaanSqlQuerySubLayoutSpec(BaanSqlQueryLayoutSpec layout, bool flag1, BaanSqlQuerySpec query, bool flag2, bool flag3)
			{
				Layout = layout;
				Query = query;
			}
		}

		public class BaanDllCallSpec
		{
			internal readonly string Method;
			internal readonly Type Type;
			internal BaanDllCallParameterSpec[] Parameters = new BaanDllCallParameterSpec[0];

			public BaanDllCallSpec(string dllObject, string method, string returnType, string functionName, Type type)
			{
				Method = method;
				Type = type;
			}

			public void setParameters(BaanDllCallParameterSpec[] parameters)
			{
				Parameters = parameters;
			}
		}

		public class BaanDllCallParameterSpec
		{
			public static readonly ScopeValue SCOPE_IN = ScopeValue.IN;
			public static readonly ScopeValue SCOPE_OUT = ScopeValue.OUT;
			// The calendar part passes values for parameters of this scope.
			public static readonly ScopeValue SCOPE_ERROR = ScopeValue.INOUT;

			internal readonly bool IsBusinessObject;
			internal readonly ScopeValue Scope;
			internal readonly string Name, DataType;

			public BaanDllCallParameterSpec(bool isBusinessObject, ScopeValue scope, string name, string dataType, string length)
			{
				IsBusinessObject = isBusinessObject;
				Scope = scope;
				Name = name;
				DataType = dataType;
			}

			// Scopes the parts pass values for; the others come back in the result only.
			internal bool IsInput
			{
				get { return Scope == ScopeValue.IN || Scope == ScopeValue.INOUT || Scope == ScopeValue.LOCAL || Scope == ScopeValue.Variable || Scope == ScopeValue.Block; }
			}
		}

		public class QueryByDllSpec
		{
			internal readonly string Method;
			internal readonly Type Type;
			internal BaanDllCallParameterSpec[] Parameters = new BaanDllCallParameterSpec[0];

			public QueryByDllSpec(string name, string dllObject, string method, string returnType, string functionName, Type type)
			{
				Method = method;
				Type = type;
			}

			public void setParameters(QueryByDllParameterSpec[] parameters)
			{
				Parameters = parameters;
			}
		}

		public class QueryByDllParameterSpec : BaanDllCallParameterSpec
		{
			public QueryByDllParameterSpec(bool isBusinessObject, ScopeValue scope, string name, string dataType, string length)
				: base(isBusinessObject, scope, name, dataType, length)
			{
			}
		}
	}
}
