// Stands in for BusinessObject of the outside client library OpenWorld.Adapter.Boi:
// the base of every generated business object. Written from the parts' call sites only.
// Members are held by index; tags registered per type say which member a back-end
// element fills (-1,-1 scalar; -1,c single sub-element of typeElements[c];
// v,c vector v of typeElements[c]). Attributes are held by tag name.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Xml.Linq;

namespace OpenWorld.Adapter.Boi
{
	public class BusinessObject
	{
		internal sealed class TypeInfo
		{
			public string TypeName, TagName;
			public int MemberCount, VectorCount;
			public Type[] TypeElements;
			public readonly List<Reg> Regs = new List<Reg>();
			public Reg ByTag(string tag) { return Regs.Find(r => r.Tag == tag); }
			public Reg ByMember(int m) { return Regs.Find(r => r.Member == m); }
		}

		internal sealed class Reg { public string Tag; public int Member, Vector, TypeIndex; }

		internal sealed class Data
		{
			public TypeInfo Info;
			public object[] Members;
			public List<BusinessObject>[] Vectors;
			public Dictionary<string, object> Attributes = new Dictionary<string, object>();
		}

		static readonly Dictionary<string, TypeInfo> s_types = new Dictionary<string, TypeInfo>();
		static readonly Dictionary<string, Type> s_typesByTag = new Dictionary<string, Type>();

		internal Data d;

		public BusinessObject(string typeName)
		{
			TypeInfo info = Info(typeName);
			d = new Data { Info = info, Members = new object[info.MemberCount], Vectors = new List<BusinessObject>[info.VectorCount] };
			for (int i = 0; i < info.VectorCount; i++)
				d.Vectors[i] = new List<BusinessObject>();
		}

		public BusinessObject(BusinessObject bo)
		{
			d = bo.d;
		}

		internal static TypeInfo Info(string typeName)
		{
			TypeInfo info;
			lock (s_types)
				if (s_types.TryGetValue(typeName, out info))
					return info;
			throw new ArgumentException("Business object type not initialized: " + typeName);
		}

		internal static TypeInfo Info(Type type)
		{
			System.Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(type.TypeHandle);
			return Info(type.AssemblyQualifiedName);
		}

		internal static Type TypeByTag(string tag)
		{
			Type t;
			lock (s_types)
				return s_typesByTag.TryGetValue(tag, out t) ? t : null;
		}

		// ---- type registry ----

		public static int setNames(Type type, params string[] names)
		{
			lock (s_types)
				foreach (string n in names)
					if (n != null && !s_typesByTag.ContainsKey(n))
						s_typesByTag[n] = type;
			return 0;
		}

		public static int setDependencies(Type type, Type[] dependencies)
		{
			return 0;
		}

		public static int initializeTypeInfo(string typeName, string tagName, int memberCount, int vectorCount, Type[] typeElements)
		{
			return initializeTypeInfo(typeName, tagName, memberCount, vectorCount, typeElements, false);
		}

		public static int initializeTypeInfo(string typeName, string tagName, int memberCount, int vectorCount, Type[] typeElements, bool isTable)
		{
			lock (s_types)
				s_types[typeName] = new TypeInfo { TypeName = typeName, TagName = tagName, MemberCount = memberCount, VectorCount = vectorCount, TypeElements = typeElements };
			return 0;
		}

		public static int registerTagName(string typeName, string tagName, int member)
		{
			return registerTagName(typeName, tagName, member, -1, -1);
		}

		public static int registerTagName(string typeName, string tagName, int member, int vector, int typeIndex)
		{
			Info(typeName).Regs.Add(new Reg { Tag = tagName, Member = member, Vector = vector, TypeIndex = typeIndex });
			return 0;
		}

		// ---- primal members and attributes ----

		public object getPrimalMember(TypeCode typeCode, int member)
		{
			return getPrimalMember(typeCode, member, null, true);
		}

		public object getPrimalMember(TypeCode typeCode, int member, string tagName, bool isElement)
		{
			object raw;
			if (isElement)
				raw = d.Members[member];
			else
				d.Attributes.TryGetValue(tagName, out raw);
			return ToType(typeCode, raw);
		}

		public void setPrimalMember(TypeCode typeCode, int member, object value, string tagName)
		{
			setPrimalMember(typeCode, member, value, tagName, true);
		}

		public void setPrimalMember(TypeCode typeCode, int member, object value, string tagName, bool isElement)
		{
			if (isElement)
				d.Members[member] = value;
			else
				d.Attributes[tagName] = value;
		}

		public bool hasMember(int member)
		{
			Reg r = d.Info.ByMember(member);
			if (r != null && r.Vector >= 0)
				return d.Vectors[r.Vector].Count > 0;
			return d.Members[member] != null;
		}

		public bool hasAttribute(string tagName)
		{
			return d.Attributes.ContainsKey(tagName);
		}

		// The CLR type a member of this type code is handed out as: the parts cast
		// TypeCode.Decimal members to int and TypeCode.SByte members to byte.
		static Type ClrType(TypeCode typeCode)
		{
			switch (typeCode)
			{
				case TypeCode.Decimal: return typeof(int);
				case TypeCode.SByte: return typeof(byte);
				default: return Type.GetType("System." + typeCode);
			}
		}

		internal static object ToType(TypeCode typeCode, object raw)
		{
			Type t = ClrType(typeCode);
			string s = raw as string;
			if (t == typeof(string))
				return raw == null ? null : Convert.ToString(raw, CultureInfo.InvariantCulture);
			if (raw == null || (s != null && s.Trim().Length == 0))
				return Activator.CreateInstance(t);
			if (s != null && t == typeof(DateTime))
				return DateTime.Parse(s, CultureInfo.InvariantCulture);
			return Convert.ChangeType(raw, t, CultureInfo.InvariantCulture);
		}

		internal static string ToText(object value)
		{
			if (value is DateTime)
				return ((DateTime)value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
			return Convert.ToString(value, CultureInfo.InvariantCulture);
		}

		// ---- single sub-elements ----

		public BusinessObject getMemberElement(int member)
		{
			return (BusinessObject)d.Members[member];
		}

		public void setMemberBusinessElement(int member, BusinessObject value)
		{
			d.Members[member] = value;
		}

		// ---- vectors ----

		public int sizeVectorElements(int vector)
		{
			return d.Vectors[vector].Count;
		}

		public BusinessObject getMemberBusinessElementAt(int vector, int index)
		{
			return d.Vectors[vector][index];
		}

		public BusinessObject getMemberBusinessElementAtReference(int vector, int index)
		{
			return d.Vectors[vector][index];
		}

		public void addMemberBusinessElement(int member, BusinessObject value, int vector)
		{
			d.Vectors[vector].Add(Copy(value));
		}

		public void addMemberBusinessElementReference(int member, BusinessObject value, int vector)
		{
			d.Vectors[vector].Add(value);
		}

		public void setMemberBusinessElementAt(int member, BusinessObject value, int vector, int index)
		{
			d.Vectors[vector][index] = Copy(value);
		}

		public void setMemberBusinessElementAtReference(int member, BusinessObject value, int vector, int index)
		{
			d.Vectors[vector][index] = value;
		}

		public void insertMemberBusinessElementAt(int member, BusinessObject value, int vector, int index)
		{
			d.Vectors[vector].Insert(index, Copy(value));
		}

		public void insertMemberBusinessElementAtReference(int member, BusinessObject value, int vector, int index)
		{
			d.Vectors[vector].Insert(index, value);
		}

		public void removeAllMemberBusinessElement(int member, int vector)
		{
			d.Vectors[vector].Clear();
		}

		public void removeMemberBusinessElementAt(int member, int vector, int index, string vectorName)
		{
			d.Vectors[vector].RemoveAt(index);
		}

		public bool removeMemberBusinessElement(int member, BusinessObject value, int vector, string vectorName)
		{
			return d.Vectors[vector].RemoveAll(e => e.d == value.d) > 0;
		}

		// A copy holding the same values (the non-Reference forms store copies).
		static BusinessObject Copy(BusinessObject bo)
		{
			BusinessObject copy = new BusinessObject(bo.d.Info.TypeName);
			Array.Copy(bo.d.Members, copy.d.Members, bo.d.Members.Length);
			for (int i = 0; i < bo.d.Vectors.Length; i++)
				copy.d.Vectors[i].AddRange(bo.d.Vectors[i]);
			foreach (KeyValuePair<string, object> a in bo.d.Attributes)
				copy.d.Attributes[a.Key] = a.Value;
			return copy;
		}

		// ---- filling from, and writing to, back-end elements by tag name ----

		// New object of the given business-object type (the part's own class when it has a plain constructor).
		internal static BusinessObject Create(Type type)
		{
			Info(type);
			if (type.GetConstructor(Type.EmptyTypes) != null)
				return (BusinessObject)Activator.CreateInstance(type);
			return new BusinessObject(type.AssemblyQualifiedName);
		}

		internal Type ElementType(Reg r)
		{
			Type t = r.TypeIndex >= 0 && r.TypeIndex < d.Info.TypeElements.Length ? d.Info.TypeElements[r.TypeIndex] : null;
			return t ?? TypeByTag(r.Tag);
		}

		// Fills this object from the children (and attributes) of a back-end element.
		internal void Fill(XElement source)
		{
			foreach (XAttribute a in source.Attributes())
				d.Attributes[a.Name.LocalName] = a.Value;
			foreach (XElement child in source.Elements())
			{
				Reg r = d.Info.ByTag(child.Name.LocalName);
				if (r == null)
					continue;
				if (r.TypeIndex < 0)
					d.Members[r.Member] = child.Value;
				else
				{
					BusinessObject sub = Create(ElementType(r));
					sub.Fill(child);
					if (r.Vector >= 0)
						d.Vectors[r.Vector].Add(sub);
					else
						d.Members[r.Member] = sub;
				}
			}
		}

		// Sets the scalar members whose tags are among the given column values.
		internal void Fill(IDictionary<string, string> columns)
		{
			foreach (Reg r in d.Info.Regs)
			{
				string v;
				if (r.TypeIndex < 0 && columns.TryGetValue(r.Tag, out v))
					d.Members[r.Member] = v;
			}
		}

		// Writes this object's members as child elements of the given element.
		internal XElement Write(XElement target)
		{
			foreach (Reg r in d.Info.Regs)
			{
				if (r.Vector >= 0)
					foreach (BusinessObject e in d.Vectors[r.Vector])
						target.Add(e.Write(new XElement(r.Tag)));
				else if (d.Members[r.Member] is BusinessObject)
					target.Add(((BusinessObject)d.Members[r.Member]).Write(new XElement(r.Tag)));
				else if (d.Members[r.Member] != null)
					target.Add(new XElement(r.Tag, ToText(d.Members[r.Member])));
			}
			return target;
		}
	}
}
