// Stands in for the ERP back end that the outside client library OpenWorld.Adapter.Boi talks to.
// It works on an XML data file named by the environment variable BOI_DATA_FILE (read at each call):
//   <erp>
//     <tccom130><cadr>A1</cadr><nama>Name</nama></tccom130>      one element per table row
//     <call method="tsboidll350005.List">                          one stored ERP function result
//       <in>C1</in><in>C9</in> ...                                 its input values, in parameter order
//       <result> ... </result>                                     the result, by the result type's tags
//     </call>
//   </erp>
// Queries: the rows of the first table of the FROM list, in file order, filtered by the query's
// parameter specs (the spec's column, or the column compared with :name in the query, or the
// column named like the spec; names starting with From/To bound an inclusive range, others
// compare by the operator before :name in the query, else equal; compared as the spec's type), joined to the rows that "refers to" names (the first
// rows whose first N columns, or the named column, equal the referring values), ordered by
// "order by", cut by "as set with N rows", and sub-layout queries run per row (each parameter from
// the row's column named like it or like its spec's column, else the outer query's same-named one).
// Conditions NOT evaluated: comparisons with constants or enum values (tcyesno.yes, "in (...)"),
// comparisons of two columns, "unref" modes (a missing referred row just leaves its columns
// out), parameters the query text does not name (056's listCalendarCodes), parameters with no
// column in their spec and no column of their name (056's availability-type bounds of an index
// range), and compound index ranges are bounded per column, not as one composite key.
// ERP function calls: the stored result of the same method whose <in> values equal the call's
// input parameters (scalar ones compared as their type, business objects by their elements);
// none gives null. A query or call that does not fit its specs, or names a placeholder that no
// parameter spec binds, throws BoiException.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Linq;
using OpenWorld.Adapter.Boi;
using OpenWorld.Adapter.Boi.Exception;
using Spec = OpenWorld.Adapter.Boi.BusinessObjectManager;

namespace OpenWorld.Adapter
{
	public static class ErpBackEnd
	{
		public const string DataFileVariable = "BOI_DATA_FILE";

		static readonly Regex s_query = new Regex(@"^select (?<sel>.+?) from (?<from>.+?)(?: where (?<where>.+?))?(?: order by (?<order>.+?))?(?: as set with (?<rows>\d+) rows)?$", RegexOptions.IgnoreCase);
		static readonly Regex s_refers = new Regex(@"(?<left>\{[^}]*\}|[\w.]+) refers to (?<right>[\w.]+)", RegexOptions.IgnoreCase);

		static XElement Load()
		{
			string path = Environment.GetEnvironmentVariable(DataFileVariable);
			if (string.IsNullOrEmpty(path) || !File.Exists(path))
				throw new BoiException("No connection to the back end: " + DataFileVariable + " names no data file (" + path + ")");
			return XDocument.Load(path).Root;
		}

		// ---- queries ----

		internal static List<BusinessObject> Query(Spec.BaanSqlQuerySpec spec, object[] args)
		{
			return Query(Load(), spec, args, null);
		}

		sealed class Row
		{
			public Dictionary<string, XElement> Tables = new Dictionary<string, XElement>(StringComparer.OrdinalIgnoreCase);
			public string Main;

			public string Value(string table, string column)
			{
				XElement row;
				if (table == null || !Tables.TryGetValue(table, out row))
					row = Tables[Main];
				if (row == null)
					return null;
				XElement col = row.Element(column);
				return col == null ? null : col.Value;
			}
		}

		static List<BusinessObject> Query(XElement db, Spec.BaanSqlQuerySpec spec, object[] args, Type fallbackType)
		{
			string sql = Regex.Replace(spec.Sql, @"\s+", " ").Trim();
			Match q = s_query.Match(sql);
			if (!q.Success)
				throw new BoiException("Query " + spec.Name + " not understood: " + sql);
			if (args.Length != spec.Parameters.Length)
				throw new BoiException("Query " + spec.Name + " takes " + spec.Parameters.Length + " parameters, " + args.Length + " given");
			Type type = spec.Type ?? fallbackType;
			if (type == null)
				throw new BoiException("Query " + spec.Name + " has no result type");
			string[] from = q.Groups["from"].Value.Split(',').Select(t => t.Trim()).ToArray();
			string where = q.Groups["where"].Value;
			bool[] named = spec.Parameters.Select(p => Regex.IsMatch(sql, ":" + Regex.Escape(p.Name) + @"\b", RegexOptions.IgnoreCase)).ToArray();
			foreach (Spec.BaanSqlQueryParameterSpec p in spec.Parameters)
				Compare(p.DataType, "", "", spec.Name + "." + p.Name);
			foreach (Match h in Regex.Matches(where, @"(?<![\w.]):(\w+)"))
				if (!spec.Parameters.Any(p => p.Name.Equals(h.Groups[1].Value, StringComparison.OrdinalIgnoreCase)))
					throw new BoiException("Query " + spec.Name + " names :" + h.Groups[1].Value + ", which no parameter binds");

			List<Row> rows = new List<Row>();
			foreach (XElement main in db.Elements(from[0]))
			{
				Row row = new Row { Main = from[0] };
				row.Tables[from[0]] = main;
				foreach (Match r in s_refers.Matches(where))
					Join(db, row, from, r.Groups["left"].Value, r.Groups["right"].Value);
				bool keep = true;
				for (int i = 0; i < args.Length && keep; i++)
					keep = !named[i] || Holds(spec, spec.Parameters[i], sql, row, BusinessObject.ToText(args[i]));
				if (keep)
					rows.Add(row);
			}
			if (q.Groups["order"].Success)
				foreach (string item in q.Groups["order"].Value.Split(',').Reverse())
				{
					string[] words = item.Trim().Split(' ');
					string[] col = Column(words[0]);
					bool desc = words.Length > 1 && words[1].Equals("desc", StringComparison.OrdinalIgnoreCase);
					Comparison<string> cmp = (a, b) => { decimal x, y; return decimal.TryParse(a, NumberStyles.Any, CultureInfo.InvariantCulture, out x) && decimal.TryParse(b, NumberStyles.Any, CultureInfo.InvariantCulture, out y) ? x.CompareTo(y) : string.CompareOrdinal(a, b); };
					rows = (desc ? rows.OrderByDescending(r => r.Value(col[0], col[1]) ?? "", Comparer<string>.Create(cmp)) : rows.OrderBy(r => r.Value(col[0], col[1]) ?? "", Comparer<string>.Create(cmp))).ToList();
				}
			if (q.Groups["rows"].Success)
				rows = rows.Take(int.Parse(q.Groups["rows"].Value)).ToList();

			List<BusinessObject> result = new List<BusinessObject>();
			foreach (Row row in rows)
			{
				Dictionary<string, string> columns = Select(row, q.Groups["sel"].Value);
				BusinessObject bo = BusinessObject.Create(type);
				bo.Fill(columns);
				// A composite column (a row element holding elements) fills the sub-element of its tag.
				bo.Fill(new XElement("row", row.Tables[row.Main].Elements().Where(e => e.HasElements && columns.ContainsKey(e.Name.LocalName))));
				foreach (XAttribute a in row.Tables[row.Main].Attributes())
					bo.d.Attributes[a.Name.LocalName] = a.Value;
				if (spec.layoutDef != null)
					foreach (Spec.BaanSqlQuerySubLayoutSpec sub in spec.layoutDef.SubLayouts)
						SubQuery(db, bo, sub, columns, spec, args);
				result.Add(bo);
			}
			return result;
		}

		static string[] Column(string name)
		{
			int dot = name.IndexOf('.');
			return dot < 0 ? new string[] { null, name } : new string[] { name.Substring(0, dot), name.Substring(dot + 1) };
		}

		// Finds the row of the referred table whose key (first N columns, or the named column) equals the referring values.
		static void Join(XElement db, Row row, string[] from, string left, string right)
		{
			List<string> values = new List<string>();
			foreach (string item in left.Trim('{', '}').Split(',').Select(s => s.Trim()))
			{
				if (item == "''" || item == "\"\"")
					values.Add("");
				else if (from.Contains(item, StringComparer.OrdinalIgnoreCase))
				{
					XElement whole;
					row.Tables.TryGetValue(item, out whole);
					values.Add(whole == null || !whole.Elements().Any() ? null : whole.Elements().First().Value);
				}
				else
				{
					string[] col = Column(item);
					values.Add(row.Value(col[0], col[1]));
				}
			}
			string[] target = Column(right);
			string table = target[0] ?? target[1];
			string keyColumn = target[0] != null && !target[1].StartsWith("_index", StringComparison.OrdinalIgnoreCase) ? target[1] : null;
			XElement found = null;
			if (!values.Contains(null))
				found = db.Elements(table).FirstOrDefault(r =>
				{
					List<string> key = keyColumn != null
						? new List<string> { (string)r.Element(keyColumn) }
						: r.Elements().Take(values.Count).Select(e => e.Value).ToList();
					return key.Count == values.Count && !key.Where((k, i) => k == null || k.TrimEnd() != values[i].TrimEnd()).Any();
				});
			row.Tables[table] = found;
		}

		static bool Holds(Spec.BaanSqlQuerySpec spec, Spec.BaanSqlQueryParameterSpec p, string sql, Row row, string arg)
		{
			string placeholder = ":" + Regex.Escape(p.Name) + @"\b";
			Match m = Regex.Match(sql, @"(?:(?<col>[\w.]+)\s*)?(?<op>>=|<=|<>|!=|>|<|=)\s*" + placeholder, RegexOptions.IgnoreCase);
			string[] col = Column(p.Column ?? (m.Groups["col"].Success ? m.Groups["col"].Value : p.Name));
			string value = row.Value(col[0], col[1]);
			if (value == null && p.Column == null)
				return true;
			value = value ?? "";
			string op;
			if (p.Name.StartsWith("from", StringComparison.OrdinalIgnoreCase))
				op = ">=";
			else if (p.Name.StartsWith("to", StringComparison.OrdinalIgnoreCase))
				op = "<=";
			else
				op = m.Success ? m.Groups["op"].Value : "=";
			int c = Compare(p.DataType, value, arg, spec.Name + "." + p.Name);
			switch (op)
			{
				case ">=": return c >= 0;
				case "<=": return c <= 0;
				case ">": return c > 0;
				case "<": return c < 0;
				case "<>":
				case "!=": return c != 0;
				default: return c == 0;
			}
		}

		// Compares a stored value with a given one as the parameter's type.
		static int Compare(string dataType, string stored, string given, string what)
		{
			try
			{
				switch (dataType)
				{
					case "string":
						return string.CompareOrdinal((stored ?? "").TrimEnd(), (given ?? "").TrimEnd());
					case "date":
						return Date(stored).Date.CompareTo(Date(given).Date);
					case "dateTime":
						return Date(stored).CompareTo(Date(given));
					case "ui1":
					case "i2":
					case "i4":
					case "r4":
					case "r8":
						return Number(stored).CompareTo(Number(given));
				}
			}
			catch (FormatException e)
			{
				throw new BoiException(what + ": value not of type " + dataType + ": " + e.Message);
			}
			throw new BoiException(what + ": unknown parameter type " + dataType);
		}

		static DateTime Date(string s)
		{
			return string.IsNullOrWhiteSpace(s) ? DateTime.MinValue : DateTime.Parse(s, CultureInfo.InvariantCulture);
		}

		static decimal Number(string s)
		{
			return string.IsNullOrWhiteSpace(s) ? 0 : decimal.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture);
		}

		// The result columns of a row by the select list: t.* all of t's columns, t.col as col, t.col:alias as alias.
		static Dictionary<string, string> Select(Row row, string selectList)
		{
			Dictionary<string, string> columns = new Dictionary<string, string>();
			foreach (string item in selectList.Split(',').Select(s => s.Trim()))
			{
				string[] alias = item.Split(':');
				string[] col = Column(alias[0].Trim());
				if (col[1] == "*")
				{
					XElement r;
					if (!row.Tables.TryGetValue(col[0] ?? row.Main, out r))
						r = row.Tables[row.Main];
					if (r != null)
						foreach (XElement e in r.Elements())
							columns[e.Name.LocalName] = e.Value;
				}
				else
				{
					string v = row.Value(col[0], col[1]);
					if (v != null)
						columns[alias.Length > 1 ? alias[1].Trim() : col[1]] = v;
				}
			}
			return columns;
		}

		static void SubQuery(XElement db, BusinessObject parent, Spec.BaanSqlQuerySubLayoutSpec sub, Dictionary<string, string> columns, Spec.BaanSqlQuerySpec outer, object[] outerArgs)
		{
			BusinessObject.Reg reg = parent.d.Info.ByTag(sub.Layout.Tag);
			if (reg == null)
				throw new BoiException("Sub-layout " + sub.Layout.Tag + " is no member of " + parent.d.Info.TypeName);
			object[] args = sub.Query.Parameters.Select(p =>
			{
				string v;
				if (columns.TryGetValue(p.Name, out v) || (p.Column != null && columns.TryGetValue(Column(p.Column)[1], out v)))
					return v;
				int i = Array.FindIndex(outer.Parameters, o => o.Name == p.Name);
				return i >= 0 ? outerArgs[i] : "";
			}).ToArray();
			foreach (BusinessObject e in Query(db, sub.Query, args, parent.ElementType(reg)))
			{
				if (reg.Vector >= 0)
					parent.d.Vectors[reg.Vector].Add(e);
				else
					parent.d.Members[reg.Member] = e;
			}
		}

		// ---- ERP function calls ----

		internal static BusinessObject Call(string method, Spec.BaanDllCallParameterSpec[] specs, string[] values, BusinessObject[] objects, Type type)
		{
			XElement stored = Find(method, specs, values, objects);
			if (stored == null)
				return null;
			BusinessObject bo = BusinessObject.Create(type);
			bo.Fill(stored.Element("result") ?? new XElement("result"));
			return bo;
		}

		internal static List<BusinessObject> CallForList(string method, Spec.BaanDllCallParameterSpec[] specs, string[] values, BusinessObject[] objects, Type type)
		{
			List<BusinessObject> result = new List<BusinessObject>();
			XElement stored = Find(method, specs, values, objects);
			if (stored != null && stored.Element("result") != null)
				foreach (XElement e in stored.Element("result").Elements())
				{
					BusinessObject bo = BusinessObject.Create(type);
					bo.Fill(e);
					result.Add(bo);
				}
			return result;
		}

		static XElement Find(string method, Spec.BaanDllCallParameterSpec[] specs, string[] values, BusinessObject[] objects)
		{
			List<Spec.BaanDllCallParameterSpec> inputs = specs.Where(s => s.IsInput).ToList();
			int scalars = inputs.Count(s => !s.IsBusinessObject);
			if (scalars != values.Length || inputs.Count - scalars != objects.Length)
				throw new BoiException(method + " takes " + scalars + " values and " + (inputs.Count - scalars) + " business objects, " + values.Length + " and " + objects.Length + " given");
			foreach (XElement call in Load().Elements("call").Where(c => (string)c.Attribute("method") == method))
			{
				List<XElement> ins = call.Elements("in").ToList();
				if (ins.Count != inputs.Count)
					throw new BoiException("Stored result of " + method + " has " + ins.Count + " inputs, the call has " + inputs.Count);
				bool equal = true;
				int v = 0, o = 0;
				for (int i = 0; i < inputs.Count && equal; i++)
				{
					if (inputs[i].IsBusinessObject)
						equal = Elements(objects[o++].Write(new XElement("in"))) == Elements(ins[i]);
					else
						equal = Compare(inputs[i].DataType, ins[i].Value, values[v++], method + "." + inputs[i].Name) == 0;
				}
				if (equal)
					return call;
			}
			return null;
		}

		static string Elements(XElement e)
		{
			return string.Concat(e.Elements().Select(x => x.ToString(SaveOptions.DisableFormatting)));
		}
	}
}

namespace OpenWorld.Adapter.Boi.Exception
{
	// The error a caller sees from the back end (no data file, a query or call that does not fit).
	public class BoiException : System.Exception
	{
		public BoiException(string message) : base(message)
		{
		}
	}
}
