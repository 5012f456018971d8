/*
 * Read-only view over a business object whose one content is a vector of CalendarLines records,
 * giving the vector's length and each entry wrapped as CalendarLines. The static constructor
 * registers the type: its two names, one member, one vector, CalendarLines as its only dependency,
 * and the tag that fills vector 0.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class CalendarExceptionReference : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_CalendarLines;
		private static int m_CalendarLines;
		private static int v_CalendarLines;
		private static int c_CalendarLines;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public CalendarExceptionReference(BusinessObject bo) : base(bo) {
			}
		public int sizeCalendarLines() {
			return sizeVectorElements(v_CalendarLines);
			}
		public CalendarLines getCalendarLinesAt(int index) {
			// Valid indexes run from 0 to sizeCalendarLines() minus 1. Each call wraps the entry
			// in a new CalendarLines.
			return new CalendarLines(getMemberBusinessElementAt(v_CalendarLines, index));
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		static CalendarExceptionReference() {
			_TAG_NAME = "CalendarExceptionReference";
 			_TYPE_NAME = Type.GetType("CalendarExceptionReference").AssemblyQualifiedName;
			// Reading CalendarLines._TAG_NAME runs CalendarLines' static constructor first, so
			// that type is registered before this one lists it as a dependency.
			TAG_CalendarLines = CalendarLines._TAG_NAME;
			m_CalendarLines = 0;
			v_CalendarLines = 0;
			c_CalendarLines = 0;
			s_memberCount = 1;
			s_vectorCount = 1;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			s_typeElements[0] = CalendarLines.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "CalendarExceptionReference" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			registerTagName(_TYPE_NAME, TAG_CalendarLines, m_CalendarLines, v_CalendarLines, c_CalendarLines);
		}
	}
