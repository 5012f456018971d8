/*
 * Typed wrappers over BusinessObject that give named get, has, set and list operations for
 * calendar and derivation-path structures, each mapping an accessor to a numeric slot in the base
 * object. Each class's static constructor registers metadata with the base class: tag names, the
 * assembly-qualified type name, member and vector counts, dependent element types, and one
 * tag-to-slot entry per member. The call-level classes hold a call id, a set-complete string and
 * one nested reference object. Each reference class holds a single vector of child elements. A
 * class's static constructor runs its dependencies' static initialization first, so nested types
 * are registered before the types that contain them.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

	/// <summary>
	/// AutoDual exposes a dual COM class interface, so COM clients see these public accessors
	/// directly. This class wraps one call record: slot 0 is the call id, slot 1 the set-complete
	/// string, slot 2 a single nested CalendarSelectionForESPListReference.
	/// </summary>
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class CalendarSelectionForESPList : BusinessObject {
		/// <summary>
		/// Public so other classes can read it as a tag. The reference classes show the pattern by
		/// reading CalendarCodes._TAG_NAME, ActualCalendar._TAG_NAME and
		/// AvailabilityTypesByCalendar._TAG_NAME.
		/// </summary>
		public static string _TAG_NAME;
		/// <summary>
		/// Assembly-qualified name of this class. It is the key for every registration call and is
		/// passed to the base constructor, so the type and its instances share one lookup identity.
		/// </summary>
		private static string _TYPE_NAME;
		private static string TAG_CallId;
		private static string TAG_SetComplete;
		private static string TAG_CalendarSelectionForESPListReference;
		/// <summary>
		/// Member slot indices 0, 1 and 2 must stay distinct and below s_memberCount (3). The
		/// getters, has-checks, setters and registerTagName all address members by these numbers.
		/// </summary>
		private static int m_CallId;
		private static int m_SetComplete;
		private static int m_CalendarSelectionForESPListReference;
		/// <summary>
		/// Index into s_typeElements, not a member slot. Here it is 0 because the reference type is
		/// stored at s_typeElements[0].
		/// </summary>
		private static int c_CalendarSelectionForESPListReference;
		/// <summary>
		/// Counts handed to initializeTypeInfo: three members, no vectors, one dependent element
		/// type. s_typeCount also sizes s_typeElements.
		/// </summary>
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		/// <summary>
		/// The explicit static constructor runs before any instance constructor, so _TYPE_NAME is
		/// already set when it is passed to base.
		/// </summary>
		public CalendarSelectionForESPList() : base(_TYPE_NAME) {
			}
		/// <summary>
		/// Wraps an existing BusinessObject, such as one returned by a parent's getMemberElement,
		/// in this typed view.
		/// </summary>
		public CalendarSelectionForESPList(BusinessObject bo) : base(bo) {
			}
		public int getCallId() {
			// The boxed result is cast straight to int, so this relies on getPrimalMember
			// returning an Int32 for slot m_CallId.
			return (int)getPrimalMember(TypeCode.Int32, m_CallId, null, true);
			}
		public bool hasCallId() {
			return hasMember(m_CallId);
			}
		public void setCallId(int p_CallId) {
			// The tag is passed along with the slot, so a value set here is tied to the same tag
			// that registerTagName maps to slot 0.
			setPrimalMember(TypeCode.Int32, m_CallId, p_CallId, TAG_CallId, true);
			}
		public string getSetComplete() {
			return (string)getPrimalMember(TypeCode.String, m_SetComplete, null, true);
			}
		public bool hasSetComplete() {
			return hasMember(m_SetComplete);
			}
		public void setSetComplete(string p_SetComplete) {
			setPrimalMember(TypeCode.String, m_SetComplete, p_SetComplete, TAG_SetComplete, true);
			}
		public CalendarSelectionForESPListReference getCalendarSelectionForESPListReference() {
			// Returns null when the slot holds no element. Otherwise it builds a fresh wrapper on
			// each call, so two calls give different wrapper objects.
			BusinessObject bo = getMemberElement(m_CalendarSelectionForESPListReference);
			if (bo != null) return new CalendarSelectionForESPListReference(bo);
			return null;
			}
		public bool hasCalendarSelectionForESPListReference() {
			return hasMember(m_CalendarSelectionForESPListReference);
			}
		public void setCalendarSelectionForESPListReference(CalendarSelectionForESPListReference p_CalendarSelectionForESPListReference) {
			setMemberBusinessElement(m_CalendarSelectionForESPListReference, p_CalendarSelectionForESPListReference);
			}
		/// <summary>
		/// Calling this static method forces the static constructor to run first, so a caller
		/// receives a type whose names and tags are already registered.
		/// </summary>
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		/// <summary>
		/// Order matters here. _TYPE_NAME and the slot numbers must be assigned before the
		/// registration calls use them, and s_typeElements must be filled before setDependencies
		/// and initializeTypeInfo read it.
		/// </summary>
		static CalendarSelectionForESPList() {
			_TAG_NAME = "tcboidll0013.listcalendarsselectionsforesp";
 			// Type.GetType resolves the simple name only because this class sits in no namespace.
 			// If the class were moved into a namespace, the lookup would return null and reading
 			// AssemblyQualifiedName would throw.
 			_TYPE_NAME = Type.GetType("CalendarSelectionForESPList").AssemblyQualifiedName;
			TAG_CallId = "clid";
			TAG_SetComplete = "stcm";
			TAG_CalendarSelectionForESPListReference = "CalendarSelectionForESPListReference";
			m_CallId = 0;
			m_SetComplete = 1;
			m_CalendarSelectionForESPListReference = 2;
			c_CalendarSelectionForESPListReference = 0;
			s_memberCount = 3;
			s_vectorCount = 0;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			// initializeClass runs CalendarSelectionForESPListReference's static constructor, so
			// the nested type is registered before this one lists it as a dependency.
			s_typeElements[0] = CalendarSelectionForESPListReference.initializeClass();
			// Registers two names for the type: the wire tag and the plain class name.
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "CalendarSelectionForESPList" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			// Primitive members pass -1 for both the vector index and the element-type index,
			// because they have neither a vector nor an entry in s_typeElements.
			registerTagName(_TYPE_NAME, TAG_CallId, m_CallId, -1, -1);
			registerTagName(_TYPE_NAME, TAG_SetComplete, m_SetComplete, -1, -1);
			// The nested object has no vector, so it passes -1 for the vector index and
			// c_CalendarSelectionForESPListReference (0) to point at its type in s_typeElements.
			registerTagName(_TYPE_NAME, TAG_CalendarSelectionForESPListReference, m_CalendarSelectionForESPListReference, -1, c_CalendarSelectionForESPListReference);
		}
	}
	/// <summary>
	/// A list holder: member slot 0 is also vector 0, which holds CalendarCodes elements. Every
	/// accessor below passes through to the base vector operations using these two indices.
	/// </summary>
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class CalendarSelectionForESPListReference : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_CalendarCodes;
		private static int m_CalendarCodes;
		/// <summary>
		/// Vector index, kept in its own index space. It equals m_CalendarCodes (0) here, but the
		/// two numbers are used separately, and only the list operations take it.
		/// </summary>
		private static int v_CalendarCodes;
		private static int c_CalendarCodes;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public CalendarSelectionForESPListReference() : base(_TYPE_NAME) {
			}
		public CalendarSelectionForESPListReference(BusinessObject bo) : base(bo) {
			}
		/// <summary>
		/// Reports the vector's element count. Valid indexes for the At methods run from 0 to this
		/// value minus one.
		/// </summary>
		public int sizeCalendarCodes() {
			return sizeVectorElements(v_CalendarCodes);
			}
		public CalendarCodes getCalendarCodesAt(int index) {
			// Unlike the single-member getters, this does not check for null. It wraps whatever
			// getMemberBusinessElementAt returns.
			return new CalendarCodes(getMemberBusinessElementAt(v_CalendarCodes, index));
			}
		public void addCalendarCodes(CalendarCodes p_CalendarCodes) {
			// Needs both the member slot and the vector index, so the base class can attach the
			// element to member 0 and append it to vector 0.
			addMemberBusinessElement(m_CalendarCodes, p_CalendarCodes, v_CalendarCodes);
			}
		public void setCalendarCodesAt(CalendarCodes p_CalendarCodes, int index) {
			setMemberBusinessElementAt(m_CalendarCodes, p_CalendarCodes, v_CalendarCodes, index);
			}
		public void insertCalendarCodesAt(CalendarCodes p_CalendarCodes, int index) {
			insertMemberBusinessElementAt(m_CalendarCodes, p_CalendarCodes, v_CalendarCodes, index);
			}
		public void removeAllCalendarCodes() {
			removeAllMemberBusinessElement(m_CalendarCodes, v_CalendarCodes);
			}
		public void removeCalendarCodesAt(int index) {
			// The trailing string is the vector field's name, spelled exactly as the field is
			// named. Renaming the field would leave this text stale.
			removeMemberBusinessElementAt(m_CalendarCodes, v_CalendarCodes, index, "v_CalendarCodes");
			}
		public bool removeCalendarCodes(CalendarCodes p_CalendarCodes) {
			// Returns the base call's bool, so the caller can tell whether the element was
			// removed.
			return removeMemberBusinessElement(m_CalendarCodes, p_CalendarCodes, v_CalendarCodes, "v_CalendarCodes");
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		static CalendarSelectionForESPListReference() {
			_TAG_NAME = "CalendarSelectionForESPListReference";
 			_TYPE_NAME = Type.GetType("CalendarSelectionForESPListReference").AssemblyQualifiedName;
			// Reading CalendarCodes._TAG_NAME triggers CalendarCodes' static initialization.
			// Element entries in this vector are then registered under that class's own tag.
			TAG_CalendarCodes = CalendarCodes._TAG_NAME;
			m_CalendarCodes = 0;
			v_CalendarCodes = 0;
			c_CalendarCodes = 0;
			s_memberCount = 1;
			s_vectorCount = 1;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			s_typeElements[0] = CalendarCodes.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "CalendarSelectionForESPListReference" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			// Because the vector index and the type index are both given, the tag maps to a list
			// of CalendarCodes rather than a single value.
			registerTagName(_TYPE_NAME, TAG_CalendarCodes, m_CalendarCodes, v_CalendarCodes, c_CalendarCodes);
		}
	}
	/// <summary>
	/// Same layout as CalendarSelectionForESPList, with the call id and set-complete string in
	/// slots 0 and 1 and a CompanyCalendarReference in slot 2.
	/// </summary>
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class CompanyCalendar : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_CallId;
		private static string TAG_SetComplete;
		private static string TAG_CompanyCalendarReference;
		private static int m_CallId;
		private static int m_SetComplete;
		private static int m_CompanyCalendarReference;
		private static int c_CompanyCalendarReference;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public CompanyCalendar() : base(_TYPE_NAME) {
			}
		public CompanyCalendar(BusinessObject bo) : base(bo) {
			}
		public int getCallId() {
			return (int)getPrimalMember(TypeCode.Int32, m_CallId, null, true);
			}
		public bool hasCallId() {
			return hasMember(m_CallId);
			}
		public void setCallId(int p_CallId) {
			setPrimalMember(TypeCode.Int32, m_CallId, p_CallId, TAG_CallId, true);
			}
		public string getSetComplete() {
			return (string)getPrimalMember(TypeCode.String, m_SetComplete, null, true);
			}
		public bool hasSetComplete() {
			return hasMember(m_SetComplete);
			}
		public void setSetComplete(string p_SetComplete) {
			setPrimalMember(TypeCode.String, m_SetComplete, p_SetComplete, TAG_SetComplete, true);
			}
		/// <summary>
		/// Returns null when no reference is stored. Otherwise it returns a new
		/// CompanyCalendarReference view over the stored element.
		/// </summary>
		public CompanyCalendarReference getCompanyCalendarReference() {
			BusinessObject bo = getMemberElement(m_CompanyCalendarReference);
			if (bo != null) return new CompanyCalendarReference(bo);
			return null;
			}
		public bool hasCompanyCalendarReference() {
			return hasMember(m_CompanyCalendarReference);
			}
		public void setCompanyCalendarReference(CompanyCalendarReference p_CompanyCalendarReference) {
			setMemberBusinessElement(m_CompanyCalendarReference, p_CompanyCalendarReference);
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		/// <summary>
		/// The same sequence as the other call-level classes: the tags, slots and counts are
		/// assigned, and the dependency is registered before this type's own registration.
		/// </summary>
		static CompanyCalendar() {
			_TAG_NAME = "tcboi.dll0010.get.company.calendar";
 			// Resolving by simple name depends on CompanyCalendar having no namespace, as with the
 			// other classes.
 			_TYPE_NAME = Type.GetType("CompanyCalendar").AssemblyQualifiedName;
			TAG_CallId = "clid";
			TAG_SetComplete = "stcm";
			TAG_CompanyCalendarReference = "CompanyCalendarReference";
			m_CallId = 0;
			m_SetComplete = 1;
			m_CompanyCalendarReference = 2;
			c_CompanyCalendarReference = 0;
			s_memberCount = 3;
			s_vectorCount = 0;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			// Forces CompanyCalendarReference to register before this type records it as a
			// dependency.
			s_typeElements[0] = CompanyCalendarReference.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "CompanyCalendar" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			registerTagName(_TYPE_NAME, TAG_CallId, m_CallId, -1, -1);
			registerTagName(_TYPE_NAME, TAG_SetComplete, m_SetComplete, -1, -1);
			// Slot 2 is a single nested element, so the vector index is -1 and the type index 0
			// selects s_typeElements[0].
			registerTagName(_TYPE_NAME, TAG_CompanyCalendarReference, m_CompanyCalendarReference, -1, c_CompanyCalendarReference);
		}
	}
	/// <summary>
	/// Holds one vector of ActualCalendar elements in member slot 0 and vector 0, with the same
	/// list operations as CalendarSelectionForESPListReference.
	/// </summary>
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class CompanyCalendarReference : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_ActualCalendar;
		private static int m_ActualCalendar;
		private static int v_ActualCalendar;
		private static int c_ActualCalendar;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public CompanyCalendarReference() : base(_TYPE_NAME) {
			}
		public CompanyCalendarReference(BusinessObject bo) : base(bo) {
			}
		public int sizeActualCalendar() {
			return sizeVectorElements(v_ActualCalendar);
			}
		public ActualCalendar getActualCalendarAt(int index) {
			// Each call wraps the raw element in a new ActualCalendar. An index outside 0 to
			// sizeActualCalendar() minus one is left to the base call to handle.
			return new ActualCalendar(getMemberBusinessElementAt(v_ActualCalendar, index));
			}
		public void addActualCalendar(ActualCalendar p_ActualCalendar) {
			addMemberBusinessElement(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar);
			}
		public void setActualCalendarAt(ActualCalendar p_ActualCalendar, int index) {
			setMemberBusinessElementAt(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, index);
			}
		public void insertActualCalendarAt(ActualCalendar p_ActualCalendar, int index) {
			insertMemberBusinessElementAt(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, index);
			}
		public void removeAllActualCalendar() {
			removeAllMemberBusinessElement(m_ActualCalendar, v_ActualCalendar);
			}
		public void removeActualCalendarAt(int index) {
			// The string argument mirrors the v_ActualCalendar field name.
			removeMemberBusinessElementAt(m_ActualCalendar, v_ActualCalendar, index, "v_ActualCalendar");
			}
		public bool removeActualCalendar(ActualCalendar p_ActualCalendar) {
			return removeMemberBusinessElement(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, "v_ActualCalendar");
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		static CompanyCalendarReference() {
			_TAG_NAME = "CompanyCalendarReference";
 			_TYPE_NAME = Type.GetType("CompanyCalendarReference").AssemblyQualifiedName;
			// Copies ActualCalendar's public tag, which runs that class's static initialization
			// before this constructor continues.
			TAG_ActualCalendar = ActualCalendar._TAG_NAME;
			m_ActualCalendar = 0;
			v_ActualCalendar = 0;
			c_ActualCalendar = 0;
			s_memberCount = 1;
			s_vectorCount = 1;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			s_typeElements[0] = ActualCalendar.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "CompanyCalendarReference" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			// Registers the ActualCalendar tag against slot 0, vector 0 and element type 0
			// together.
			registerTagName(_TYPE_NAME, TAG_ActualCalendar, m_ActualCalendar, v_ActualCalendar, c_ActualCalendar);
		}
	}
	/// <summary>
	/// Unlike the call-level classes, this one has no call id or set-complete field. Its only
	/// member, slot 0, is a nested DerivationPathReference, so s_memberCount is 1.
	/// </summary>
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class DerivationPath : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_DerivationPathReference;
		private static int m_DerivationPathReference;
		private static int c_DerivationPathReference;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public DerivationPath() : base(_TYPE_NAME) {
			}
		public DerivationPath(BusinessObject bo) : base(bo) {
			}
		public DerivationPathReference getDerivationPathReference() {
			BusinessObject bo = getMemberElement(m_DerivationPathReference);
			// Returns null when slot 0 is empty. A new DerivationPathReference wrapper is created
			// on every non-null call.
			if (bo != null) return new DerivationPathReference(bo);
			return null;
			}
		public bool hasDerivationPathReference() {
			return hasMember(m_DerivationPathReference);
			}
		public void setDerivationPathReference(DerivationPathReference p_DerivationPathReference) {
			setMemberBusinessElement(m_DerivationPathReference, p_DerivationPathReference);
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		/// <summary>
		/// Registers one member with no vectors and one dependent type, DerivationPathReference,
		/// which is initialized through its initializeClass.
		/// </summary>
		static DerivationPath() {
			_TAG_NAME = "tcboi.dll0011.get.derivation.path";
 			_TYPE_NAME = Type.GetType("DerivationPath").AssemblyQualifiedName;
			TAG_DerivationPathReference = "DerivationPathReference";
			m_DerivationPathReference = 0;
			c_DerivationPathReference = 0;
			s_memberCount = 1;
			s_vectorCount = 0;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			s_typeElements[0] = DerivationPathReference.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "DerivationPath" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			// The vector index is -1 because the reference is a single element.
			// c_DerivationPathReference (0) locates its type in s_typeElements.
			registerTagName(_TYPE_NAME, TAG_DerivationPathReference, m_DerivationPathReference, -1, c_DerivationPathReference);
		}
	}
	/// <summary>
	/// Holds a single vector of AvailabilityTypesByCalendar elements in member slot 0 and vector 0.
	/// </summary>
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class DerivationPathReference : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_AvailabilityTypesByCalendar;
		private static int m_AvailabilityTypesByCalendar;
		private static int v_AvailabilityTypesByCalendar;
		private static int c_AvailabilityTypesByCalendar;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public DerivationPathReference() : base(_TYPE_NAME) {
			}
		public DerivationPathReference(BusinessObject bo) : base(bo) {
			}
		public int sizeAvailabilityTypesByCalendar() {
			return sizeVectorElements(v_AvailabilityTypesByCalendar);
			}
		public AvailabilityTypesByCalendar getAvailabilityTypesByCalendarAt(int index) {
			// No null check is made here. Callers should keep the index below
			// sizeAvailabilityTypesByCalendar().
			return new AvailabilityTypesByCalendar(getMemberBusinessElementAt(v_AvailabilityTypesByCalendar, index));
			}
		public void addAvailabilityTypesByCalendar(AvailabilityTypesByCalendar p_AvailabilityTypesByCalendar) {
			// Appends the element to vector 0 under member slot 0. Both indices must match the
			// registration below.
			addMemberBusinessElement(m_AvailabilityTypesByCalendar, p_AvailabilityTypesByCalendar, v_AvailabilityTypesByCalendar);
			}
		public void setAvailabilityTypesByCalendarAt(AvailabilityTypesByCalendar p_AvailabilityTypesByCalendar, int index) {
			setMemberBusinessElementAt(m_AvailabilityTypesByCalendar, p_AvailabilityTypesByCalendar, v_AvailabilityTypesByCalendar, index);
			}
		public void insertAvailabilityTypesByCalendarAt(AvailabilityTypesByCalendar p_AvailabilityTypesByCalendar, int index) {
			insertMemberBusinessElementAt(m_AvailabilityTypesByCalendar, p_AvailabilityTypesByCalendar, v_AvailabilityTypesByCalendar, index);
			}
		public void removeAllAvailabilityTypesByCalendar() {
			removeAllMemberBusinessElement(m_AvailabilityTypesByCalendar, v_AvailabilityTypesByCalendar);
			}
		public void removeAvailabilityTypesByCalendarAt(int index) {
			removeMemberBusinessElementAt(m_AvailabilityTypesByCalendar, v_AvailabilityTypesByCalendar, index, "v_AvailabilityTypesByCalendar");
			}
		public bool removeAvailabilityTypesByCalendar(AvailabilityTypesByCalendar p_AvailabilityTypesByCalendar) {
			return removeMemberBusinessElement(m_AvailabilityTypesByCalendar, p_AvailabilityTypesByCalendar, v_AvailabilityTypesByCalendar, "v_AvailabilityTypesByCalendar");
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		static DerivationPathReference() {
			_TAG_NAME = "DerivationPathReference";
 			_TYPE_NAME = Type.GetType("DerivationPathReference").AssemblyQualifiedName;
			// Borrows AvailabilityTypesByCalendar's public tag, which forces that class to
			// initialize first.
			TAG_AvailabilityTypesByCalendar = AvailabilityTypesByCalendar._TAG_NAME;
			m_AvailabilityTypesByCalendar = 0;
			v_AvailabilityTypesByCalendar = 0;
			c_AvailabilityTypesByCalendar = 0;
			s_memberCount = 1;
			s_vectorCount = 1;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			s_typeElements[0] = AvailabilityTypesByCalendar.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "DerivationPathReference" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			registerTagName(_TYPE_NAME, TAG_AvailabilityTypesByCalendar, m_AvailabilityTypesByCalendar, v_AvailabilityTypesByCalendar, c_AvailabilityTypesByCalendar);
		}
	}
	/// <summary>
	/// Call-level wrapper with the same three-slot layout as CompanyCalendar: call id, set-complete
	/// string, and a single UTCActualCalendarForBSSWrapper in slot 2.
	/// </summary>
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class listUTCActualCalendarForBSSSuccessFlag : BusinessObject {
		public static string _TAG_NAME;
		private static string _TYPE_NAME;
		private static string TAG_CallId;
		private static string TAG_SetComplete;
		private static string TAG_UTCActualCalendarForBSSWrapper;
		private static int m_CallId;
		private static int m_SetComplete;
		private static int m_UTCActualCalendarForBSSWrapper;
		private static int c_UTCActualCalendarForBSSWrapper;
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;
		public listUTCActualCalendarForBSSSuccessFlag() : base(_TYPE_NAME) {
			}
		public listUTCActualCalendarForBSSSuccessFlag(BusinessObject bo) : base(bo) {
			}
		public int getCallId() {
			return (int)getPrimalMember(TypeCode.Int32, m_CallId, null, true);
			}
		public bool hasCallId() {
			return hasMember(m_CallId);
			}
		public void setCallId(int p_CallId) {
			setPrimalMember(TypeCode.Int32, m_CallId, p_CallId, TAG_CallId, true);
			}
		public string getSetComplete() {
			return (string)getPrimalMember(TypeCode.String, m_SetComplete, null, true);
			}
		public bool hasSetComplete() {
			return hasMember(m_SetComplete);
			}
		public void setSetComplete(string p_SetComplete) {
			setPrimalMember(TypeCode.String, m_SetComplete, p_SetComplete, TAG_SetComplete, true);
			}
		public UTCActualCalendarForBSSWrapper getUTCActualCalendarForBSSWrapper() {
			BusinessObject bo = getMemberElement(m_UTCActualCalendarForBSSWrapper);
			// Wraps the stored element in a new UTCActualCalendarForBSSWrapper, or returns null
			// when slot 2 holds nothing.
			if (bo != null) return new UTCActualCalendarForBSSWrapper(bo);
			return null;
			}
		public bool hasUTCActualCalendarForBSSWrapper() {
			return hasMember(m_UTCActualCalendarForBSSWrapper);
			}
		public void setUTCActualCalendarForBSSWrapper(UTCActualCalendarForBSSWrapper p_UTCActualCalendarForBSSWrapper) {
			setMemberBusinessElement(m_UTCActualCalendarForBSSWrapper, p_UTCActualCalendarForBSSWrapper);
			}
		public static Type initializeClass() {
			return Type.GetType(_TYPE_NAME);
			}
		/// <summary>
		/// Registration follows the same order as the other call-level classes. The wrapper type is
		/// registered through initializeClass before this type's dependencies and tags are
		/// recorded.
		/// </summary>
		static listUTCActualCalendarForBSSSuccessFlag() {
			_TAG_NAME = "tcboi.dll0004.list.utcactualcalendar.for.bss";
 			_TYPE_NAME = Type.GetType("listUTCActualCalendarForBSSSuccessFlag").AssemblyQualifiedName;
			TAG_CallId = "clid";
			TAG_SetComplete = "stcm";
			TAG_UTCActualCalendarForBSSWrapper = "UTCActualCalendarForBSSWrapper";
			m_CallId = 0;
			m_SetComplete = 1;
			m_UTCActualCalendarForBSSWrapper = 2;
			c_UTCActualCalendarForBSSWrapper = 0;
			s_memberCount = 3;
			s_vectorCount = 0;
			s_typeCount = 1;
			s_typeElements = new Type[s_typeCount];
			// The only entry in s_typeElements, so c_UTCActualCalendarForBSSWrapper must stay 0 to
			// point at it.
			s_typeElements[0] = UTCActualCalendarForBSSWrapper.initializeClass();
			setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "listUTCActualCalendarForBSSSuccessFlag" });
			setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			registerTagName(_TYPE_NAME, TAG_CallId, m_CallId, -1, -1);
			registerTagName(_TYPE_NAME, TAG_SetComplete, m_SetComplete, -1, -1);
			// Maps the wrapper tag to slot 2 as a single element: vector -1, type index 0.
			registerTagName(_TYPE_NAME, TAG_UTCActualCalendarForBSSWrapper, m_UTCActualCalendarForBSSWrapper, -1, c_UTCActualCalendarForBSSWrapper);
		}
	}
