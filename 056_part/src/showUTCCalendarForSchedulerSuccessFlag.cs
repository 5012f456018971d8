/*
 * Wraps a show result whose only member is an optional CalendarLinesWrapperShow, through which the
 * calendar lines are read by index. The static constructor resolves that wrapper type first
 * through initializeClass. It then registers this type's names, one member with no vectors, and
 * the single tag at member 0 with type index 0.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class showUTCCalendarForSchedulerSuccessFlag : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_CalendarLinesWrapperShow;
		private static int m_CalendarLinesWrapperShow;
		private static int c_CalendarLinesWrapperShow;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public showUTCCalendarForSchedulerSuccessFlag(BusinessObject bo) : base(bo) {
			}
		public CalendarLinesWrapperShow getCalendarLinesWrapperShow() {
			BusinessObject bo = getMemberElement(m_CalendarLinesWrapperShow);
			// Returns null rather than an empty wrapper when the result holds no
			// CalendarLinesWrapperShow.
			if (bo != null) return new CalendarLinesWrapperShow(bo);
			return null;
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		static showUTCCalendarForSchedulerSuccessFlag() {
			_TAG_NAME = "tcboi.dll0003.show.calendarlines.for.scheduler";
 			_TYPE_NAME = Type.GetType("showUTCCalendarForSchedulerSuccessFlag").AssemblyQualifiedName;
			TAG_CalendarLinesWrapperShow = "CalendarLinesWrapperShow";
			m_CalendarLinesWrapperShow = 0;
			c_CalendarLinesWrapperShow = 0;
			s_memberCount = 1;
			s_vectorCount = 0;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			// initializeClass runs CalendarLinesWrapperShow's static constructor, which registers
			// CalendarLines as well, before this type names it as a dependency.
			s_typeElements[0] = CalendarLinesWrapperShow.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "showUTCCalendarForSchedulerSuccessFlag" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			registerTagName(_TYPE_NAME, TAG_CalendarLinesWrapperShow, m_CalendarLinesWrapperShow, -1, c_CalendarLinesWrapperShow);
		}
	}
