/*
 * Exposes two fixed queries over table tdpcg010 as typed calls. List returns rows whose index1 key
 * lies between a lower and an upper (matrix type, matrix definition) pair, and Show fetches the
 * row matching one exact type and definition. The static constructor builds both query specs and
 * their parameter specs once. Each public method turns its arguments into a string array and
 * passes it, with the matching spec, to inherited BusinessObjectManager helpers. The add variants
 * hand the same spec and values to addBaanSqlQuery instead of running the query.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

	[ClassInterfaceAttribute( ClassInterfaceType.AutoDual)]
	public class MatrixDefinitionsManager : BusinessObjectManager
	{
		public MatrixDefinitionsManager()
		{
		}

		// accessor

		public MatrixDefinitionsIterator List(System.Byte p_FromMatrixType, System.Byte p_ToMatrixType, System.String p_FromMatrixDefinition, System.String p_ToMatrixDefinition)
		{
			// Values go in the same order as the parameter specs set on s_bsq_List below, and byte
			// types are sent as decimal text, so type 3 becomes "3".
			String[]	bsqParameters = new String[4];

			bsqParameters[0] = p_FromMatrixType.ToString();
			bsqParameters[1] = p_ToMatrixType.ToString();
			bsqParameters[2] = p_FromMatrixDefinition;
			bsqParameters[3] = p_ToMatrixDefinition;

		    // The raw iterator from the query is wrapped so callers receive MatrixDefinitions
		    // elements.
		    return new MatrixDefinitionsIterator(
					   baanSqlQueryIterator(s_bsq_List, bsqParameters));
		}

		public void addList(System.Byte p_FromMatrixType, System.Byte p_ToMatrixType, System.String p_FromMatrixDefinition, System.String p_ToMatrixDefinition)
		{
			String[]	bsqParameters = new String[4];

			bsqParameters[0] = p_FromMatrixType.ToString();
			bsqParameters[1] = p_ToMatrixType.ToString();
			bsqParameters[2] = p_FromMatrixDefinition;
			bsqParameters[3] = p_ToMatrixDefinition;

		    addBaanSqlQuery(s_bsq_List, bsqParameters);
			return;
		}


		// accessor

		public MatrixDefinitions Show(System.Byte p_ThisMatrixType, System.String p_ThisMatrixDefinition)
		{
			String[]	bsqParameters = new String[2];

			bsqParameters[0] = p_ThisMatrixType.ToString();
			bsqParameters[1] = p_ThisMatrixDefinition;

			BusinessObject	bo = 
					baanSqlQueryBusinessObject(s_bsq_Show, bsqParameters);
			// A null result from the query helper is returned as null rather than wrapped.
			if (bo != null)
                return new MatrixDefinitions(bo);
		    else
		        return null;
		}

		public void addShow(System.Byte p_ThisMatrixType, System.String p_ThisMatrixDefinition)
		{
			String[]	bsqParameters = new String[2];

			bsqParameters[0] = p_ThisMatrixType.ToString();
			bsqParameters[1] = p_ThisMatrixDefinition;

		    addBaanSqlQuery(s_bsq_Show, bsqParameters);
			return;
		}



		
		protected override Type[] getBusinessObjectTypes()
		{
			// MatrixDefinitions is initialized before its type is handed to the base class.
			MatrixDefinitions.initializeClass();
		    return s_businessObjectTypes;
		}

        // BOKeys

        static MatrixDefinitionsManager()
		{
			s_businessObjectTypes = new Type[1];
			s_businessObjectTypes[0] = Type.GetType(
					"MatrixDefinitions");


			{
				BusinessObjectManager.BaanSqlQueryLayoutSpec
					bsql_layout = null;
				
				// Each bound is a (type, definition) pair compared against index1, and the
				// placeholder names must match the parameter spec names declared below.
				s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec(
				"select tdpcg010.* from tdpcg010 where tdpcg010._index1 inrange {:FromMatrixType,:FromMatrixDefinition} and {:ToMatrixType,:ToMatrixDefinition}",			        "List", bsql_layout, Type.GetType(
					"MatrixDefinitions"));


				BusinessObjectManager.BaanSqlQueryParameterSpec[]	bsqParameters =
	    		new BusinessObjectManager.BaanSqlQueryParameterSpec[4];

				// Both type bounds map to tdpcg010.maty as ui1, which lines up with the
				// System.Byte arguments.
				bsqParameters[0]  =
				new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"FromMatrixType",
				"ui1",
				"tdpcg010.maty");

				bsqParameters[1]  =
				new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"ToMatrixType",
				"ui1",
				"tdpcg010.maty");

				// Both definition bounds map to tdpcg010.made as strings.
				bsqParameters[2]  =
				new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"FromMatrixDefinition",
				"string",
				"tdpcg010.made");

				bsqParameters[3]  =
				new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"ToMatrixDefinition",
				"string",
				"tdpcg010.made");

				// The static constructor finishes before any instance exists, so s_bsq_List is
				// complete before List or addList can use it.
				s_bsq_List.setParameters(bsqParameters);
			}


			{
				BusinessObjectManager.BaanSqlQueryLayoutSpec
					bsql_layout = null;
				
				// Show matches both columns exactly instead of testing a range.
				s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec(
				"select tdpcg010.* from tdpcg010 where tdpcg010.maty = :ThisMatrixType and tdpcg010.made = :ThisMatrixDefinition",			        "Show", bsql_layout, Type.GetType(
					"MatrixDefinitions"));


				BusinessObjectManager.BaanSqlQueryParameterSpec[]	bsqParameters =
	    		new BusinessObjectManager.BaanSqlQueryParameterSpec[2];

				bsqParameters[0]  =
				new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"ThisMatrixType",
				"ui1",
				"tdpcg010.maty");

				bsqParameters[1]  =
				new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"ThisMatrixDefinition",
				"string",
				"tdpcg010.made");

				s_bsq_Show.setParameters(bsqParameters);
			}


		}

		/// <summary>
		/// Single-entry array returned by getBusinessObjectTypes and filled in the static
		/// constructor.
		/// </summary>
		private static Type[] 		s_businessObjectTypes;
		private static BusinessObjectManager.BaanSqlQuerySpec
							s_bsq_List;
		private static BusinessObjectManager.BaanSqlQuerySpec
							s_bsq_Show;

	} // end public class MatrixDefinitionsManager
