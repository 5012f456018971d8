/*
 * Wraps a result object that holds at most one StandardCalendarReference sub-element and hands it
 * out wrapped, or null when it is absent. The static constructor registers the type under its tag
 * string and declares one member with no vectors. It lists StandardCalendarReference as its one
 * dependency and ties that tag to member 0 with type-element index 0.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class ReturnedStandardCalendar : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_StandardCalendarReference;
		private static int m_StandardCalendarReference;
		private static int c_StandardCalendarReference;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public ReturnedStandardCalendar(BusinessObject bo) : base(bo) {
			}
		public StandardCalendarReference getStandardCalendarReference() {
			BusinessObject bo = getMemberElement(m_StandardCalendarReference);
			// A wrapper is built only around a present element, so callers get null rather than an
			// empty StandardCalendarReference.
			if (bo != null) return new StandardCalendarReference(bo);
			return null;
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		static ReturnedStandardCalendar() {
			_TAG_NAME = "tcboi.dll0010.show.standard.calendar";
 			_TYPE_NAME = Type.GetType("ReturnedStandardCalendar").AssemblyQualifiedName;
			TAG_StandardCalendarReference = "StandardCalendarReference";
			m_StandardCalendarReference = 0;
			c_StandardCalendarReference = 0;
			s_memberCount = 1;
			s_vectorCount = 0;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			s_typeElements[0] = StandardCalendarReference.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "ReturnedStandardCalendar" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			// Vector -1 marks a single sub-element rather than a list, and type index 0 picks
			// s_typeElements[0].
			registerTagName(_TYPE_NAME, TAG_StandardCalendarReference, m_StandardCalendarReference, -1, c_StandardCalendarReference);
		}
	}
