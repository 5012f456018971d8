// Stands in for NetListSelectionCriteria of the outside client library OpenWorld.Adapter.Boi:
// the selection a caller hands to a net-list query by DLL (023 NetListObjectsFilter).
// The parts set none of its members, so it holds none.
using System;
using OpenWorld.Adapter.Boi;

namespace com.baan.boi.netlist
{
	public class NetListSelectionCriteria : BusinessObject
	{
		static readonly string s_typeName = typeof(NetListSelectionCriteria).AssemblyQualifiedName;

		static NetListSelectionCriteria()
		{
			setNames(typeof(NetListSelectionCriteria), "NetListSelectionCriteria");
			initializeTypeInfo(s_typeName, "NetListSelectionCriteria", 0, 0, new Type[0]);
		}

		public NetListSelectionCriteria() : base(s_typeName)
		{
		}
	}
}
