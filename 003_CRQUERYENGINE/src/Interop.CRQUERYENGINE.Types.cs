/*
 * Declares the managed shapes of the query engine's COM interfaces, so the classes can implement
 * them and callers can refer to them. The IQE* interfaces hold the dispatch members, the coclass
 * interfaces tie each one to its class, and the enums and delegate cover arguments and events.
 * Collection interfaces follow one pattern: they extend IEnumerable, redeclare GetEnumerator with
 * DispId -4, and then number Add, Remove and BuildSchemaRowset after it. A coclass interface such
 * as QERowset lists several interfaces, so a single reference reaches the members of all of them.
 * Each DispId here must stay equal to the one on the implementing class, since both describe the
 * same member.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

// The interfaces, event types and enums that the classes in Interop.CRQUERYENGINE.cs,
// Interop.CRQUERYENGINE.CoClasses.cs and CRQUERYENGINE.cs implement or name. Each interface holds only
// what its class declares, with the class's DispIds and signatures; an interface whose class
// declares nothing of its own is empty. The IQE* interfaces and the event interfaces carry no
// [Guid]/[ComImport]: their IIDs are not given anywhere in these files and none is made up.
// The coclass interfaces carry the CLSID of their class, as QEConnection does.
namespace CRQUERYENGINE
{
    /// <summary>
    /// Empty root: every IQE* interface here except IQEPersist extends it, so an IQEBase reference
    /// can hold any of those engine objects without naming its kind.
    /// </summary>
    public interface IQEBase
    {
    }

    /// <summary>
    /// PrepareToSave and SaveObject carry no DispId in the classes, so none is given here.
    /// </summary>
    public interface IQEPersist
    {
        /// <summary>
        /// A class that lists IQEPersist both directly and through its coclass interface, as
        /// QEConnectionClass does, satisfies both with a single public PrepareToSave and
        /// SaveObject.
        /// </summary>
        void PrepareToSave([In] int saveStateCookie);
        void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// It has no members of its own, so QEFields.Add and the FetchValue event can accept any field
    /// type that implements it.
    /// </summary>
    public interface IQEField : IQEBase
    {
    }

    /// <summary>
    /// QEFieldsClass.Add takes an IQEField so that database and expression fields can both be
    /// added, so the expression field is an IQEField as the database field is.
    /// </summary>
    public interface IQEExpressionField : IQEField
    {
        [DispId(104)]
        void Parse();
    }

    public interface IQEFields : IQEBase, IEnumerable
    {
        /// <summary>
        /// The new modifier hides IEnumerable.GetEnumerator so that this declaration can carry
        /// DispId -4 and the custom marshaler. A single public GetEnumerator on the class satisfies
        /// both, and each collection interface below repeats this.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)]IQEField pField);
        [DispId(3)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)]object index);
        /// <summary>
        /// BuildSchemaRowset takes the number after the last edit member. Here that is 4, after Add
        /// (2) and Remove (3); collections without them, such as IQEForeignKeyInfoItems, use 2.
        /// </summary>
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    public interface IQEForeignKeyInfoItems : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    public interface IQEIndex : IQEBase
    {
        [DispId(6), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        bool Update([In, MarshalAs(UnmanagedType.Interface)]QEIndex pIndex);
    }

    public interface IQEIndexes : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    public interface IQELink : IQEBase
    {
    }

    public interface IQELinks : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)]QELink pLink);
        [DispId(3)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)]object index);
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    /// <summary>
    /// It only enumerates: unlike most collections here it has no BuildSchemaRowset, and IQERowsets
    /// below is the same.
    /// </summary>
    public interface IQEObjects : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

    public interface IQEParameter : IQEBase
    {
        /// <summary>
        /// Hidden, and returns bool like IQEIndex.Update, but it is numbered 106 and takes a
        /// QEParameter.
        /// </summary>
        [DispId(106), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        bool Update([In, MarshalAs(UnmanagedType.Interface)]QEParameter pParam);
    }

    public interface IQEParameterValue : IQEBase
    {
    }

    public interface IQEParameterValues : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Takes a plain int position, while Remove and get_Value take a VARIANT; this interface
        /// declares no DispId 2.
        /// </summary>
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QEParameter GetNthParameter([In]int index);
        /// <summary>
        /// The parameter and its new value are passed together, the value as a VARIANT so any type
        /// the engine accepts can be given.
        /// </summary>
        [DispId(3)]
        void Add([In, MarshalAs(UnmanagedType.Interface)]QEParameter pParameter, [In, MarshalAs(UnmanagedType.Struct)]object newValue);
        [DispId(4)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)]object pParameter);
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
        /// <summary>
        /// The get_ name and SpecialName mark this as the getter of a parameterized Value property;
        /// both index and the result travel as VARIANTs.
        /// </summary>
        [DispId(6), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Value([In, MarshalAs(UnmanagedType.Struct)]object index);
    }

    public interface IQEParameters : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    public interface IQEProperties : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)]QEProperty pProperty);
        [DispId(3)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)]object index);
        /// <summary>
        /// RemoveAll takes no key, unlike Remove, which takes a VARIANT index.
        /// </summary>
        [DispId(4)]
        void RemoveAll();
        /// <summary>
        /// This ToString is a dispatch member with DispId 5 that returns a BSTR, declared apart
        /// from object.ToString. FromString, at 6, takes a BSTR in the other direction.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ToString();
        [DispId(6)]
        void FromString([In, MarshalAs(UnmanagedType.BStr)]string strVal);
        /// <summary>
        /// Hidden from object browsing; it takes the name of a parent property as a BSTR.
        /// </summary>
        [DispId(7), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Flatten([In, MarshalAs(UnmanagedType.BStr)]string parentPropName);
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    public interface IQEProperty : IQEBase
    {
    }

    public interface IQEQueryInfo : IQEBase
    {
        /// <summary>
        /// Unlike QEConnectionClass.OpenRowset, this takes no rowsetInfo or parameter values, only
        /// the options, which default to QEOpenRowset_Default.
        /// </summary>
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset OpenRowset([In]QEOpenRowsetOptionEnum openRowsetOptions = QEOpenRowsetOptionEnum.QEOpenRowset_Default);
        /// <summary>
        /// forDisplay defaults to true, so a call to BuildCommands() with no argument passes true;
        /// the result comes back as a VARIANT.
        /// </summary>
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object BuildCommands([In]bool forDisplay = true);
    }

    public interface IQEQueryModifications : IQEBase
    {
    }

    public interface IQEQueryOptions : IQEBase
    {
    }

    public interface IQERangeInfoNode : IQEBase
    {
        /// <summary>
        /// The two appenders share one signature and differ only in DispId, 5 and 6, so swapping
        /// those numbers would swap which one the engine runs.
        /// </summary>
        [DispId(5)]
        void AppendANDedCriteria([In, MarshalAs(UnmanagedType.Interface)]QERangeInfoNode pCriteria);
        [DispId(6)]
        void AppendORedCriteria([In, MarshalAs(UnmanagedType.Interface)]QERangeInfoNode pCriteria);
    }

    public interface IQERangeInfoNodes : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)]QERangeInfoNode pRangeNode);
        [DispId(3)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)]object index);
    }

    public interface IQERangeValue : IQEBase
    {
        /// <summary>
        /// As in IQEProperties, ToString and FromString use DispIds 5 and 6 and pass a BSTR in each
        /// direction.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ToString();
        [DispId(6)]
        void FromString([In, MarshalAs(UnmanagedType.BStr)]string strVal);
    }

    public interface IQERowset : IQEBase
    {
        /// <summary>
        /// Cancel is 1 and the four Move methods are 3 to 6; this interface declares no DispId 2.
        /// </summary>
        [DispId(1)]
        void Cancel();
        [DispId(3)]
        void MoveFirst();
        [DispId(4)]
        void MoveNext();
        [DispId(5)]
        void MovePrevious();
        [DispId(6)]
        void MoveLast();
        [DispId(17)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QETable BuildTableForRowset();
        /// <summary>
        /// Every parameter after xmlFileName has a default, so WriteXml(name) overwrites an
        /// existing file, uses the default XML options and passes 0 for nRows.
        /// </summary>
        [DispId(19)]
        void WriteXml([In, MarshalAs(UnmanagedType.BStr)]string xmlFileName, [In]bool overwriteExistingFile = true, [In]QERowsetXmlOptionEnum xmlOptions = QERowsetXmlOptionEnum.QERowsetXml_Default, [In]int nRows = 0);
        [DispId(20)]
        void Close();
        /// <summary>
        /// vtDestination is marked Optional, but saveFormat after it has no default, so saveFormat
        /// must always be supplied. The two parameters after it default to 0 and
        /// QEEncapsulateRowset_Default.
        /// </summary>
        [DispId(21)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Encapsulate([In, Optional, MarshalAs(UnmanagedType.Struct)]object vtDestination, [In]QESaveFormatEnum saveFormat, [In]int nRowsToEncapsulate = 0, [In]QEEncapsulateRowsetOptionEnum encapOptions = QEEncapsulateRowsetOptionEnum.QEEncapsulateRowset_Default);
    }

    /// <summary>
    /// Its members carry no DispId in QERowsetClass, so none is given here.
    /// </summary>
    public interface IQERowsetHierarchy : IQEBase
    {
        void Invalidate();
        void UseNullRecord();
        /// <summary>
        /// Takes both the child rowset and a QELinkNode as interface pointers.
        /// </summary>
        void AttachChildRowset([In, MarshalAs(UnmanagedType.Interface)]QERowset pRowset, [In, MarshalAs(UnmanagedType.Interface)]QELinkNode pLinkNode);
    }

    public interface IQERowsetColumns : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    public interface IQERowsets : IQEBase, IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Each coclass interface from here to QERowsets carries its class's CLSID and names that class
    /// in CoClass, so new QEObjects() compiles to creating QEObjectsClass through COM. Those that
    /// also list IQEPersist offer PrepareToSave and SaveObject on the same reference.
    /// </summary>
    [ComImport, Guid("98071E50-C8B3-4064-AD70-D38489217747"), CoClass(typeof(QEObjectsClass))]
    public interface QEObjects : IQEObjects
    {
    }

    [ComImport, Guid("210D3803-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEParameterClass))]
    public interface QEParameter : IQEParameter, IQEPersist
    {
    }

    [ComImport, Guid("02F72D64-4756-11D4-BF2A-00609708411E"), CoClass(typeof(QEParameterValueClass))]
    public interface QEParameterValue : IQEParameterValue, IQEPersist
    {
    }

    [ComImport, Guid("210D380D-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEParameterValuesClass))]
    public interface QEParameterValues : IQEParameterValues
    {
    }

    [ComImport, Guid("210D3801-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEParametersClass))]
    public interface QEParameters : IQEParameters
    {
    }

    [ComImport, Guid("B7E86062-329E-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEPropertiesClass))]
    public interface QEProperties : IQEProperties
    {
    }

    [ComImport, Guid("B7E86064-329E-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEPropertyClass))]
    public interface QEProperty : IQEProperty, IQEPersist
    {
    }

    [ComImport, Guid("210D3809-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEQueryInfoClass))]
    public interface QEQueryInfo : IQEQueryInfo, IQEPersist
    {
    }

    [ComImport, Guid("6B581314-95BA-11D5-B854-00902772056D"), CoClass(typeof(QEQueryModificationsClass))]
    public interface QEQueryModifications : IQEQueryModifications, IQEPersist
    {
    }

    [ComImport, Guid("6B581312-95BA-11D5-B854-00902772056D"), CoClass(typeof(QEQueryOptionsClass))]
    public interface QEQueryOptions : IQEQueryOptions, IQEPersist
    {
    }

    [ComImport, Guid("210D381F-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QERangeInfoNodeClass))]
    public interface QERangeInfoNode : IQERangeInfoNode, IQEPersist
    {
    }

    [ComImport, Guid("210D381D-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QERangeInfoNodesClass))]
    public interface QERangeInfoNodes : IQERangeInfoNodes
    {
    }

    [ComImport, Guid("7695C636-6A32-11D4-AAC4-00902741F1FC"), CoClass(typeof(QERangeValueClass))]
    public interface QERangeValue : IQERangeValue
    {
    }

    /// <summary>
    /// Combines rowset navigation, the rowset events and the hierarchy members, so a caller holding
    /// a QERowset reaches all three without a cast.
    /// </summary>
    [ComImport, Guid("210D380F-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QERowsetClass))]
    public interface QERowset : IQERowset, _IQERowsetEvents_Event, IQERowsetHierarchy
    {
    }

    [ComImport, Guid("210D3812-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QERowsetColumnsClass))]
    public interface QERowsetColumns : IQERowsetColumns
    {
    }

    [ComImport, Guid("9866E223-5E24-11D4-BF2A-00609708411E"), CoClass(typeof(QERowsetsClass))]
    public interface QERowsets : IQERowsets
    {
    }

    /// <summary>
    /// Named as a parameter or return type only; no class of it is in these files, so it has no
    /// CLSID or CoClass here.
    /// </summary>
    public interface QETable
    {
    }

    /// <summary>
    /// Named only by IQERowsetHierarchy.AttachChildRowset; no class of it is in these files.
    /// </summary>
    public interface QELinkNode
    {
    }

    /// <summary>
    /// The source interfaces named by the ComSourceInterfaces of QEConnectionClass and
    /// QERowsetClass; no event of them is declared in these files.
    /// </summary>
    public interface _IQEConnectionEvents
    {
    }

    public interface _IQERowsetEvents
    {
    }

    /// <summary>
    /// The event interfaces the classes implement; the classes declare no events.
    /// </summary>
    public interface _IQEConnectionEvents_Event
    {
    }

    public interface _IQERowsetEvents_Event
    {
    }

    /// <summary>
    /// The column event that _IQERowsetColumnEvents_SinkHelper receives and forwards.
    /// </summary>
    public interface _IQERowsetColumnEvents
    {
        /// <summary>
        /// value is passed by ref, so a handler can assign a new value and the caller sees it after
        /// the call returns.
        /// </summary>
        void FetchValue(IQEField field, ref object value);
    }

    /// <summary>
    /// Has the same parameters as FetchValue, including ref value, so a handler of this type can be
    /// called with the event's arguments unchanged.
    /// </summary>
    public delegate void _IQERowsetColumnEvents_FetchValueEventHandler(IQEField field, ref object value);

    // The enums below have only the members these files use. QEValueTypeEnum's number is not
    // given in these files: QEUnknownValue takes 0 as the first member.
    public enum QEChangeTypeEnum
    {
    }

    /// <summary>
    /// It declares no members, so a value for Encapsulate's saveFormat must be cast from an
    /// integer. C# does not check such a cast against the named members.
    /// </summary>
    public enum QESaveFormatEnum
    {
    }

    /// <summary>
    /// Also memberless, so MakeTable's tableType is passed the same way, by casting an integer.
    /// </summary>
    public enum QETableTypeEnum
    {
    }

    public enum QEValueTypeEnum
    {
        /// <summary>
        /// default(QEValueTypeEnum) equals this member, so an unset DataType and
        /// CreateExpressionField's default both pass it.
        /// </summary>
        QEUnknownValue
    }
}
