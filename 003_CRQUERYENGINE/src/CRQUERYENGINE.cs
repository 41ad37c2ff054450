/*
 * Declares managed wrappers for COM classes from a query-engine type library, along with the enums
 * their methods take. Each class is marked ComImport and has a CLSID in its Guid attribute, so
 * constructing one with new asks COM to create the object. Every extern InternalCall method is
 * routed by the runtime to that COM object rather than to a managed body. Collection classes turn
 * the COM enumerator at DispId -4 into an IEnumerator so that foreach works on them. Several item
 * classes share the IQEPersist pair PrepareToSave and SaveObject. VARIANT, BSTR and interface
 * values cross the boundary as object, string and the declared interface types.
 */
namespace CRQUERYENGINE {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Reflection;
    using System;
    
    #pragma warning disable 1591

    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so COM clients reach the
    /// object only through the interfaces listed after the colon; this class adds only the
    /// enumerator.
    /// </summary>
    [GuidAttribute("98071E50-C8B3-4064-AD70-D38489217747")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEObjectsClass : IQEObjects, QEObjects, global::System.Collections.IEnumerable {
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM slot, and TypeLibFunc 1 marks it restricted.
        /// The custom marshaler wraps the returned IEnumVARIANT as an IEnumerator, which is what
        /// lets foreach walk the collection; every collection class below repeats this exact
        /// pattern.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Wraps a single query parameter and combines the parameter interfaces with IQEPersist, so one
    /// instance can be both updated and saved.
    /// </summary>
    [GuidAttribute("210D3803-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEParameterClass : IQEParameter, QEParameter, IQEPersist {
        /// <summary>
        /// TypeLibFunc 64 is the hidden flag, so Update is left out of type-library browsers but
        /// can still be called; it takes another parameter object through its interface and returns
        /// a bool.
        /// </summary>
        [DispIdAttribute(106)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern bool Update([In, MarshalAs(UnmanagedType.Interface)] QEParameter pParam);
        /// <summary>
        /// PrepareToSave and SaveObject form the IQEPersist pair repeated on every persistable
        /// class in this namespace; each takes an int saveStateCookie and returns nothing.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// DefaultMemberAttribute("Value") names Value as the default member, so late-bound callers
    /// that use default-member lookup reach Value without naming it.
    /// </summary>
    [GuidAttribute("02F72D64-4756-11D4-BF2A-00609708411E")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("Value")]
    public class QEParameterValueClass : IQEParameterValue, QEParameterValue, IQEPersist {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Collection of parameter values that can be enumerated, indexed by position or by VARIANT
    /// key, edited, and turned into a schema rowset.
    /// </summary>
    [GuidAttribute("210D380D-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEParameterValuesClass : IQEParameterValues, QEParameterValues, global::System.Collections.IEnumerable {
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Takes its position as a plain int, unlike get_Value below, whose index is a VARIANT.
        /// </summary>
        [DispIdAttribute(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern QEParameter GetNthParameter([In] int index);
        
        /// <summary>
        /// Pairs a parameter object with a value; newValue is marshaled as a VARIANT, so a boxed
        /// primitive or a string can be passed, and null goes across as an empty VARIANT.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] QEParameter pParameter, [In, MarshalAs(UnmanagedType.Struct)] object newValue);
        
        /// <summary>
        /// The argument is a VARIANT rather than a typed interface, so the COM object decides which
        /// key forms it accepts.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object pParameter);
        
        /// <summary>
        /// Returns a QERowset built against the given connection; the parameter, property and
        /// rowset-column collections each declare the same method with their own DispId.
        /// </summary>
        [DispIdAttribute(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
        
        /// <summary>
        /// SpecialName marks this as a property accessor, which is how Value is exposed; the
        /// VARIANT index in and VARIANT result out leave both key and value types to the COM
        /// object.
        /// </summary>
        [DispIdAttribute(6)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [SpecialNameAttribute()]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern object get_Value([In, MarshalAs(UnmanagedType.Struct)] object index);
    }

    /// <summary>
    /// Parameter collection exposing only enumeration and schema-rowset building beyond its
    /// interfaces.
    /// </summary>
    [GuidAttribute("210D3801-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEParametersClass : IQEParameters, QEParameters, global::System.Collections.IEnumerable {
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        [DispIdAttribute(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Property collection supporting enumeration, editing, a string round-trip and schema-rowset
    /// building.
    /// </summary>
    [GuidAttribute("B7E86062-329E-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEPropertiesClass : IQEProperties, QEProperties, global::System.Collections.IEnumerable {
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Adds an existing property object; the property is passed by interface, not by name and
        /// value.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] QEProperty pProperty);
        
        /// <summary>
        /// The index is a VARIANT, so the caller may pass whatever key type the COM object accepts.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Removes every entry in one COM call instead of repeated Remove calls.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAll();
        
        /// <summary>
        /// Declared virtual without override, so it opens a new slot that hides Object.ToString; a
        /// call through an object-typed reference does not reach this COM method.
        /// </summary>
        [DispIdAttribute(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern string ToString();
        
        /// <summary>
        /// Takes the text as a BSTR and returns nothing, so a failure can only surface as an
        /// exception mapped from the failing HRESULT.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void FromString([In, MarshalAs(UnmanagedType.BStr)] string strVal);
        
        /// <summary>
        /// Hidden by TypeLibFunc 64 like Update above; it takes a parent property name as a BSTR.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void Flatten([In, MarshalAs(UnmanagedType.BStr)] string parentPropName);
        
        /// <summary>
        /// Same schema-rowset builder as on the other collections, here at DispId 8.
        /// </summary>
        [DispIdAttribute(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Single property object; like QEParameterValueClass, it names Value as its default member and
    /// adds the IQEPersist pair.
    /// </summary>
    [GuidAttribute("B7E86064-329E-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("Value")]
    public class QEPropertyClass : IQEProperty, QEProperty, IQEPersist {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Query description that can be saved and can open a rowset or build command text.
    /// </summary>
    [GuidAttribute("210D3809-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEQueryInfoClass : IQEQueryInfo, QEQueryInfo, IQEPersist {
        /// <summary>
        /// The options parameter defaults to QEOpenRowset_Default (0) when omitted; because the
        /// options are bit values they can be combined, for example Asynchronous |
        /// BookmarksRequired passes 1 | 128 = 129.
        /// </summary>
        [DispIdAttribute(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern QERowset OpenRowset([In] QEOpenRowsetOptionEnum openRowsetOptions = QEOpenRowsetOptionEnum.QEOpenRowset_Default);
        
        /// <summary>
        /// Returns a VARIANT boxed into object; forDisplay defaults to true, so calling with no
        /// argument sends true.
        /// </summary>
        [DispIdAttribute(10)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern object BuildCommands([In] bool forDisplay = true);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Adds only the IQEPersist pair to the interfaces it implements.
    /// </summary>
    [GuidAttribute("6B581314-95BA-11D5-B854-00902772056D")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEQueryModificationsClass : IQEQueryModifications, QEQueryModifications, IQEPersist {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Like QEQueryModificationsClass, it adds only the IQEPersist pair.
    /// </summary>
    [GuidAttribute("6B581312-95BA-11D5-B854-00902772056D")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QEQueryOptionsClass : IQEQueryOptions, QEQueryOptions, IQEPersist {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// One criteria node that can be saved and extended with further nodes; QERangeNodeTypeEnum
    /// lists the AND, OR and field-range kinds such nodes take.
    /// </summary>
    [GuidAttribute("210D381F-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("Value")]
    public class QERangeInfoNodeClass : IQERangeInfoNode, QERangeInfoNode, IQEPersist {
        /// <summary>
        /// Attaches another node as a criterion combined by AND; the node is passed by interface.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void AppendANDedCriteria([In, MarshalAs(UnmanagedType.Interface)] QERangeInfoNode pCriteria);
        /// <summary>
        /// The OR counterpart of AppendANDedCriteria; the two differ only in their DispId.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void AppendORedCriteria([In, MarshalAs(UnmanagedType.Interface)] QERangeInfoNode pCriteria);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Enumerable list of criteria nodes with Add and Remove.
    /// </summary>
    [GuidAttribute("210D381D-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QERangeInfoNodesClass : IQERangeInfoNodes, QERangeInfoNodes, global::System.Collections.IEnumerable {
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Takes the node object itself; Remove below takes a VARIANT index instead.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] QERangeInfoNode pRangeNode);
        
        /// <summary>
        /// As elsewhere, the VARIANT index lets the COM object decide how the entry is identified.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
    }

    /// <summary>
    /// Implements no IQEPersist and no enumerator, only a string round-trip on top of its
    /// interfaces.
    /// </summary>
    [GuidAttribute("7695C636-6A32-11D4-AAC4-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QERangeValueClass : IQERangeValue, QERangeValue {
        /// <summary>
        /// Like QEPropertiesClass.ToString, this opens a new virtual slot, so it is reached only
        /// through a reference typed as this class or its COM interface.
        /// </summary>
        [DispIdAttribute(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern string ToString();
        /// <summary>
        /// Takes a BSTR and returns nothing.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void FromString([In, MarshalAs(UnmanagedType.BStr)] string strVal);
    }

    /// <summary>
    /// ComSourceInterfaces names _IQERowsetEvents in a double-null-terminated list, and
    /// implementing _IQERowsetEvents_Event lets .NET code subscribe with += while the runtime sets
    /// up the COM connection-point sink.
    /// </summary>
    [GuidAttribute("210D380F-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfacesAttribute("CRQUERYENGINE._IQERowsetEvents\0\0")]
    public class QERowsetClass : IQERowset, QERowset, _IQERowsetEvents_Event, IQERowsetHierarchy {
        /// <summary>
        /// Cancel sits at DispId 1; the move methods that follow take DispIds 3 to 6.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Cancel();
        /// <summary>
        /// The move methods use DispIds 3 to 6, while QEMoveTypeEnum numbers the same moves 0 to 3,
        /// so the two numberings cannot be swapped for one another.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MoveFirst();
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MoveNext();
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MovePrevious();
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MoveLast();
        /// <summary>
        /// Returns a new QETable interface built from this rowset.
        /// </summary>
        [DispIdAttribute(17)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern QETable BuildTableForRowset();
        /// <summary>
        /// Default arguments: overwriteExistingFile is true, xmlOptions is 0 and nRows is 0.
        /// Options are bit values, so IncludeSchema | IncludeData passes 1 | 2 = 3.
        /// </summary>
        [DispIdAttribute(19)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void WriteXml([In, MarshalAs(UnmanagedType.BStr)] string xmlFileName, [In] bool overwriteExistingFile = true, [In] QERowsetXmlOptionEnum xmlOptions = QERowsetXmlOptionEnum.QERowsetXml_Default, [In] int nRows = 0);
        /// <summary>
        /// DispId 20; QERowsetStateEnum lists the closed state among the rowset states.
        /// </summary>
        [DispIdAttribute(20)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        /// <summary>
        /// vtDestination is marked Optional with no default value, unlike the trailing
        /// nRowsToEncapsulate (0) and encapOptions (default) parameters; the result comes back as a
        /// VARIANT.
        /// </summary>
        [DispIdAttribute(21)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern object Encapsulate([In, Optional, MarshalAs(UnmanagedType.Struct)] object vtDestination, [In] QESaveFormatEnum saveFormat, [In] int nRowsToEncapsulate = 0, [In] QEEncapsulateRowsetOptionEnum encapOptions = QEEncapsulateRowsetOptionEnum.QEEncapsulateRowset_Default);
        /// <summary>
        /// Invalidate and UseNullRecord take no arguments and carry no DispId here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Invalidate();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void UseNullRecord();
        /// <summary>
        /// Comes from IQERowsetHierarchy and links a child rowset to this one through a QELinkNode
        /// passed by interface.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void AttachChildRowset([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In, MarshalAs(UnmanagedType.Interface)] QELinkNode pLinkNode);
    }

    /// <summary>
    /// Column collection offering enumeration and a schema rowset built against a connection.
    /// </summary>
    [GuidAttribute("210D3812-32A9-11D4-AAA2-00902741F1FC")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QERowsetColumnsClass : IQERowsetColumns, QERowsetColumns, global::System.Collections.IEnumerable {
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        [DispIdAttribute(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Rowset collection that exposes only the enumerator.
    /// </summary>
    [GuidAttribute("9866E223-5E24-11D4-BF2A-00609708411E")]
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class QERowsetsClass : IQERowsets, QERowsets, global::System.Collections.IEnumerable {
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
    }
    
    #pragma warning restore 1591
    
    /// <summary>
    /// A Guid on an enum only records its type-library identity and does not change its values; the
    /// doc-comment warning suppression ends just before this point.
    /// </summary>
    [Guid("7F8BD7A1-4B9D-11D4-AAB2-00902741F1FC")]
    public enum QEMoveTypeEnum {
        
        QEMoveFirst = 0,
        
        QEMoveNext = 1,
        
        QEMovePrevious = 2,
        
        QEMoveLast = 3,
        
        QEMoveToBookmark = 4,
    }
    
    /// <summary>
    /// Only two values, with Asynchronous as 1 and Default as 0.
    /// </summary>
    [Guid("D5CDA2D1-32A3-11D4-AAA2-00902741F1FC")]
    public enum QEOpenConnectionOptionEnum {
        
        QEOpenConnection_Default = 0,
        
        QEOpenConnection_Asynchronous = 1,
    }
    
    /// <summary>
    /// Values are powers of two meant to be ORed, but the enum has no Flags attribute, so ToString
    /// on a combination such as 1 | 64 gives "65" rather than the member names.
    /// </summary>
    [Guid("05B8A6F1-7EC0-11D4-AAC9-00D0B75DB31F")]
    public enum QEOpenRowsetOptionEnum {
        
        QEOpenRowset_Default = 0,
        
        QEOpenRowset_Asynchronous = 1,
        
        QEOpenRowset_CreateHierarchical = 2,
        
        QEOpenRowset_CreateComposite = 4,
        
        QEOpenRowset_QueryInfoType = 8,
        
        QEOpenRowset_CommandTextType = 16,
        
        QEOpenRowset_AttachToRowsetType = 32,
        
        QEOpenRowset_ScrollableCursorRequired = 64,
        
        QEOpenRowset_BookmarksRequired = 128,
        
        QEOpenRowset_CaseSensitiveStringData = 256,
    }
    
    /// <summary>
    /// InputOutput is 3, which equals Input | Output numerically, yet ReturnValue (4) and
    /// ReturnColumn (5) continue the sequence, so the values cannot be treated as a bit set.
    /// </summary>
    [Guid("657705E1-32AD-11D4-AAA2-00902741F1FC")]
    public enum QEParameterDirectionEnum {
        
        QEUnknownParameterDirection = 0,
        
        QEInputParameter = 1,
        
        QEOutputParameter = 2,
        
        QEInputOutputParameter = 3,
        
        QEReturnValueParameter = 4,
        
        QEReturnColumnParameter = 5,
    }
    
    /// <summary>
    /// Each attribute is a separate bit, so ReadOnlyValue | Password is 1 | 8 = 9; Default (0)
    /// means no bit is set.
    /// </summary>
    [Guid("C6F83C61-32A2-11D4-AAA2-00902741F1FC")]
    public enum QEPropertyAttributeEnum {
        
        QEPropAttribute_Default = 0,
        
        QEPropAttribute_ReadOnlyValue = 1,
        
        QEPropAttribute_ReadOnlyMembers = 2,
        
        QEPropAttribute_DoNotPersist = 4,
        
        QEPropAttribute_Password = 8,
        
        QEPropAttribute_SystemProperty = 16,
        
        QEPropAttribute_MandatoryValue = 32,
        
        QEPropAttribute_InternalProperty = 64,
    }
    
    /// <summary>
    /// Numbering starts at 1, so default(QERangeNodeTypeEnum) is 0, which matches no named member.
    /// </summary>
    [Guid("BCF48F11-32B1-11D4-AAA2-00902741F1FC")]
    public enum QERangeNodeTypeEnum {
        
        QERange_AndNode = 1,
        
        QERange_OrNode = 2,
        
        QERange_FieldRangeNode = 3,
    }
    
    /// <summary>
    /// Each odd value has its negation at the next even value, for example Equal 1 and NotEqual 2,
    /// or IsNull 11 and NotIsNull 12; there is no zero member.
    /// </summary>
    [Guid("A3A70B41-32B1-11D4-AAA2-00902741F1FC")]
    public enum QERangeOperatorEnum {
        
        QESelectIfEqual = 1,
        
        QESelectIfNotEqual = 2,
        
        QESelectIfLessThan = 3,
        
        QESelectIfNotLessThan = 4,
        
        QESelectIfGreaterThan = 5,
        
        QESelectIfNotGreaterThan = 6,
        
        QESelectIfLike = 7,
        
        QESelectIfNotLike = 8,
        
        QESelectIfStartWith = 9,
        
        QESelectIfNotStartWith = 10,
        
        QESelectIfIsNull = 11,
        
        QESelectIfNotIsNull = 12,
    }
    
    /// <summary>
    /// Open is 0, so an uninitialized QERowsetStateEnum reads as QERowsetOpen.
    /// </summary>
    [Guid("4B5A1511-32B0-11D4-AAA2-00902741F1FC")]
    public enum QERowsetStateEnum {
        
        QERowsetOpen = 0,
        
        QERowsetClosed = 1,
        
        QERowsetOpening = 2,
    }
    
    /// <summary>
    /// Bit values like the open-rowset options; IncludeChildRowsets is 8, and Default (0) sets none
    /// of the include bits.
    /// </summary>
    [Guid("5B2FD679-F9AE-4BB7-882B-DD5F2AC1ACDE")]
    public enum QERowsetXmlOptionEnum {
        
        QERowsetXml_Default = 0,
        
        QERowsetXml_IncludeSchema = 1,
        
        QERowsetXml_IncludeData = 2,
        
        QERowsetXml_IncludeRowNumbers = 4,
        
        QERowsetXml_IncludeChildRowsets = 8,
    }
}
