using System;
using System.IO;
using OpenWorld.Adapter;
using Xunit;

// The stand-in back end reads the data file named by a process-wide environment variable,
// so the tests run one after another.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

static class BackEnd
{
	// Points the stand-in ERP back end at a file of Data/ (copied beside the test assembly).
	public static void Use(string file)
	{
		string dir = Path.GetDirectoryName(new Uri(typeof(BackEnd).Assembly.CodeBase).LocalPath);
		Environment.SetEnvironmentVariable(ErpBackEnd.DataFileVariable, Path.Combine(dir, "Data", file));
	}
}
