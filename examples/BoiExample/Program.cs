// Example caller of the business-object library:
//   BoiExample <data file> <Manager> <method> [arguments...]
// points the stand-in back end at the data file, creates the manager by name, calls the method
// with the arguments converted to its parameter types and prints each returned object's members.
// A queued add* method is followed by running the manager's queue (runQueuedQueries).
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using OpenWorld.Adapter;
using OpenWorld.Adapter.Boi;

static class Program
{
	/// <summary>
	/// Exit codes: 2 for bad usage or no matching method, 1 when the invoked method throws, 0 after
	/// printing.
	/// </summary>
	static int Main(string[] args)
	{
		if (args.Length < 3)
		{
			Console.Error.WriteLine("usage: BoiExample <data file> <Manager> <method> [arguments...]");
			return 2;
		}
		Environment.SetEnvironmentVariable(ErpBackEnd.DataFileVariable, Path.GetFullPath(args[0]));
		// throwOnError is set, so a wrong name throws instead of giving null. The manager also
		// needs a public parameterless constructor.
		Type type = Type.GetType(args[1] + ", BusinessObjects", true);
		object manager = Activator.CreateInstance(type);
		// Matches on name and argument count only: with 5 arguments it takes the first public
		// method of that name with 2 parameters, whatever their types.
		MethodInfo method = type.GetMethods().FirstOrDefault(m => m.Name == args[2] && m.GetParameters().Length == args.Length - 3);
		if (method == null)
		{
			Console.Error.WriteLine(args[1] + " has no method " + args[2] + " with " + (args.Length - 3) + " parameters");
			return 2;
		}
		object[] values = method.GetParameters().Select((p, i) => Convert(args[i + 3], p.ParameterType)).ToArray();
		try
		{
			object result = method.Invoke(manager, values);
			if (method.ReturnType == typeof(void))
				result = ((BusinessObjectManager)manager).runQueuedQueries();
			Print(result, "");
		}
		catch (TargetInvocationException e)
		{
			Console.Error.WriteLine("error: " + e.InnerException.Message);
			return 1;
		}
		return 0;
	}

	static object Convert(string text, Type type)
	{
		// Both paths use the invariant culture, so "1.5" becomes 1.5 for a decimal parameter on
		// any machine.
		if (type == typeof(DateTime))
			return DateTime.Parse(text, CultureInfo.InvariantCulture);
		return System.Convert.ChangeType(text, type, CultureInfo.InvariantCulture);
	}

	static object Call(object o, string name, params object[] args)
	{
		// Looks up the overload by the arguments' runtime types, so a boxed int finds
		// getCalendarLinesAt(int). Null comes back when there is no such method.
		MethodInfo m = o.GetType().GetMethod(name, args.Select(a => a.GetType()).ToArray());
		return m == null ? null : m.Invoke(o, args);
	}

	static void Print(object o, string indent)
	{
		if (o == null)
		{
			Console.WriteLine(indent + "(none)");
			return;
		}
		// Iterator wrappers such as CalendarLinesIterator are drained, and each element is printed
		// at the same indent, not nested.
		if (o.GetType().GetMethod("hasMoreElements") != null)
		{
			while ((bool)Call(o, "hasMoreElements"))
				Print(Call(o, "nextElement"), indent);
			return;
		}
		Console.WriteLine(indent + o.GetType().Name);
		// The static initializeClass and inherited base methods are left out.
		foreach (MethodInfo get in o.GetType().GetMethods(BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly))
		{
			string name = get.Name.Substring(3);
			if (get.Name.StartsWith("get") && get.GetParameters().Length == 0)
			{
				// Only an explicit false skips a getter. For getCallId the probe is hasCallId;
				// without such a method Call returns null and the value prints.
				if (Equals(Call(o, "has" + name), false))
					continue;
				object value = get.Invoke(o, null);
				if (value is BusinessObject)
				{
					Console.WriteLine(indent + "  " + name + ":");
					Print(value, indent + "    ");
				}
				else
					Console.WriteLine(indent + "  " + name + " = " + (value is DateTime ? ((DateTime)value).ToString("yyyy-MM-dd HH:mm:ss") : value is IFormattable ? ((IFormattable)value).ToString(null, CultureInfo.InvariantCulture) : value));
			}
			else if (get.Name.StartsWith("size") && get.GetParameters().Length == 0)
			{
				// For sizeCalendarLines the name becomes CalendarLines, and entries 0 to size
				// minus 1 are read through getCalendarLinesAt.
				name = get.Name.Substring(4);
				int size = (int)get.Invoke(o, null);
				for (int i = 0; i < size; i++)
				{
					Console.WriteLine(indent + "  " + name + "[" + i + "]:");
					Print(Call(o, "get" + name + "At", i), indent + "    ");
				}
			}
		}
	}
}
