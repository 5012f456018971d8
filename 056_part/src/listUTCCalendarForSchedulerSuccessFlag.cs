/*
 * Wraps a call result holding a call id, a completion string and an optional
 * CalendarLinesWrapperList. The calendar lines are reached in steps: getCalendarLinesWrapperList,
 * then sizeCalendarLines and getCalendarLinesAt on the list, then the CalendarLines getters. The
 * static constructor resolves CalendarLinesWrapperList through initializeClass. It then registers
 * three members, no vectors and the three tags, with the getters reading the same indexes 0 to 2.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class listUTCCalendarForSchedulerSuccessFlag : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_CallId;
		private static string TAG_SetComplete;
		private static string TAG_CalendarLinesWrapperList;
		private static int m_CallId;
		private static int m_SetComplete;
		private static int m_CalendarLinesWrapperList;
		private static int c_CalendarLinesWrapperList;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public listUTCCalendarForSchedulerSuccessFlag(BusinessObject bo) : base(bo) {
			}
		public int getCallId() {
			// The unboxing cast needs exactly a boxed Int32, or it throws InvalidCastException.
			return (int)getPrimalMember(TypeCode.Int32, m_CallId, null, true);
			}
		public string getSetComplete() {
			return (string)getPrimalMember(TypeCode.String, m_SetComplete, null, true);
			}
		public CalendarLinesWrapperList getCalendarLinesWrapperList() {
			// An absent list gives null here, so callers must test for it before asking its size.
			BusinessObject bo = getMemberElement(m_CalendarLinesWrapperList);
			if (bo != null) return new CalendarLinesWrapperList(bo);
			return null;
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		static listUTCCalendarForSchedulerSuccessFlag() {
			_TAG_NAME = "tcboi.dll0003.list.calendarlines.for.scheduler";
 			_TYPE_NAME = Type.GetType("listUTCCalendarForSchedulerSuccessFlag").AssemblyQualifiedName;
			TAG_CallId = "clid";
			TAG_SetComplete = "stcm";
			TAG_CalendarLinesWrapperList = "CalendarLinesWrapperList";
			m_CallId = 0;
			m_SetComplete = 1;
			m_CalendarLinesWrapperList = 2;
			c_CalendarLinesWrapperList = 0;
			s_memberCount = 3;
			s_vectorCount = 0;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			// Calling initializeClass runs CalendarLinesWrapperList's static constructor, which in
			// turn registers CalendarLines, so the whole chain is set up before this type.
			s_typeElements[0] = CalendarLinesWrapperList.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "listUTCCalendarForSchedulerSuccessFlag" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			registerTagName(_TYPE_NAME, TAG_CallId, m_CallId, -1, -1);
			registerTagName(_TYPE_NAME, TAG_SetComplete, m_SetComplete, -1, -1);
			// The list is one sub-element (vector -1) whose own vector holds the lines; type index
			// 0 picks s_typeElements[0].
			registerTagName(_TYPE_NAME, TAG_CalendarLinesWrapperList, m_CalendarLinesWrapperList, -1, c_CalendarLinesWrapperList);
		}
	}
