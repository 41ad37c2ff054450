/*
 * Declares the managed bindings for a COM query-engine type library. Each coclass appears twice:
 * as an interface marked CoClass, and as a class with the same GUID whose extern InternalCall
 * methods the runtime forwards to the underlying COM object. A connection opens rowsets, builds
 * expression fields and tables, and reports foreign keys. The collections of connections, errors,
 * explorer nodes, fields, foreign-key items, indexes and links each expose a COM enumerator and a
 * BuildSchemaRowset that takes a connection. The connection, database field, expression field,
 * index and link classes share a PrepareToSave/SaveObject pair keyed by an int cookie, and the
 * enums supply option, state, kind and operator codes.
 */
namespace CRQUERYENGINE
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface and its class share one GUID, so "new QEConnection()" in C# creates a
    /// QEConnectionClass through COM; the class's ComSourceInterfaces lets managed handlers subscribe to
    /// _IQEConnectionEvents.
    /// </summary>
    [ComImport, CoClass(typeof(QEConnectionClass)), Guid("B7E86068-329E-11D4-AAA2-00902741F1FC")]
    public interface QEConnection : IQEConnection, _IQEConnectionEvents_Event, IQEPersist
    {
    }

    /// <summary>
    /// With ClassInterfaceType.None the runtime generates no class interface, so COM sees only the
    /// interfaces listed here. The ComSourceInterfaces string is a double-null-terminated list of
    /// source interface names, and the runtime uses it to connect _IQEConnectionEvents_Event
    /// subscriptions to the COM object's connection points.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("CRQUERYENGINE._IQEConnectionEvents\0\0"), Guid("B7E86068-329E-11D4-AAA2-00902741F1FC")]
    public class QEConnectionClass : IQEConnection, QEConnection, _IQEConnectionEvents_Event, IQEPersist
    {
        /// <summary>
        /// Every DispId in this file must match the type library, because late-bound IDispatch
        /// callers dispatch by these numbers rather than by name. The default argument lets C#
        /// callers write Open() and still pass QEOpenConnection_Default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void Open([In] QEOpenConnectionOptionEnum connectOptions = QEOpenConnectionOptionEnum.QEOpenConnection_Default);

        /// <summary>
        /// Forwarded to the COM object like every extern member here; an HRESULT failure from the
        /// COM side surfaces in managed code as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void Close();

        /// <summary>
        /// Same dispatch path as Close, under its own DispId of 9.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
        public virtual extern void Cancel();

        /// <summary>
        /// Returns two results through out parameters rather than a return value. Each receives one
        /// of the three QEDataSourceAvailabilityEnum codes, where 0 is Unknown, 1 is Available and
        /// 2 is NotAvailable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(11)]
        public virtual extern void CheckDataSourceAvailability(out QEDataSourceAvailabilityEnum pDllAvailable, out QEDataSourceAvailabilityEnum pServerAvailable);

        /// <summary>
        /// Both strings are marshaled as BSTRs. Only the expression text and field name are
        /// required. For example, CreateExpressionField("a+b", "Total") sends QEUnknownValue for
        /// the type and 0 for the size, attributes and precision. The attributes argument is a
        /// plain int, not QEFieldAttributeEnum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QEExpressionField CreateExpressionField([In, MarshalAs(UnmanagedType.BStr)] string exprText, [In, MarshalAs(UnmanagedType.BStr)] string fieldName, [In] QEValueTypeEnum DataType = QEValueTypeEnum.QEUnknownValue, [In] int FieldSize = 0, [In] int fieldAttributes = 0, [In] int fieldPrecision = 0);

        /// <summary>
        /// Both tables are passed as VARIANTs and are optional. A C# caller that omits them sends
        /// Type.Missing, which COM interop delivers as a missing-parameter VARIANT. The result is a
        /// collection that can be enumerated with foreach.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QEForeignKeyInfoItems GetForeignKeyInfo([In, Optional, MarshalAs(UnmanagedType.Struct)] object pkTable, [In, Optional, MarshalAs(UnmanagedType.Struct)] object fkTable);

        /// <summary>
        /// Only rowsetInfo is required. The options argument falls back to QEOpenRowset_Default
        /// through DefaultParameterValue, and parameterValueInfo is an optional VARIANT in the same
        /// way as the GetForeignKeyInfo arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(17)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset OpenRowset([In, MarshalAs(UnmanagedType.Struct)] object rowsetInfo, [In, Optional, DefaultParameterValue(QEOpenRowsetOptionEnum.QEOpenRowset_Default)] QEOpenRowsetOptionEnum openRowsetOptions, [In, Optional, MarshalAs(UnmanagedType.Struct)] object parameterValueInfo);

        /// <summary>
        /// FHidden keeps this member out of object browsers and IntelliSense built from the type
        /// library, but it stays callable. It takes a request id as a VARIANT, a BSTR context and a
        /// property set, and returns a QEProperties.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(18)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QEProperties HandleDbLogonUIRequest([In, MarshalAs(UnmanagedType.Struct)] object requestHandleID, [In, MarshalAs(UnmanagedType.BStr)] string context, [In, MarshalAs(UnmanagedType.Interface)] QEProperties pLogonUIProps);

        /// <summary>
        /// Like CheckDataSourceAvailability, this reports two results through out parameters: one
        /// QEChangeTypeEnum for connection changes and one for property changes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
        public virtual extern void Resync(out QEChangeTypeEnum pConnectionChanges, out QEChangeTypeEnum pPropertyChanges);

        /// <summary>
        /// Hidden from browsers like HandleDbLogonUIRequest. It takes four BSTR strings plus a
        /// table type and a linkable flag, and returns a QETable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(21)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QETable MakeTable([In, MarshalAs(UnmanagedType.BStr)] string pName, [In, MarshalAs(UnmanagedType.BStr)] string pDesc, [In, MarshalAs(UnmanagedType.BStr)] string pQualifiedName, [In, MarshalAs(UnmanagedType.BStr)] string pAlias, [In] QETableTypeEnum tableType, [In] bool IsLinkable);

        /// <summary>
        /// Compares this connection with another one passed as an interface pointer. By default it
        /// uses QEMatchConnection_Default (0); passing QEMatchConnection_MatchAuthentication (1)
        /// selects the other option.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(24)]
        public virtual extern bool MatchesConnection([In, MarshalAs(UnmanagedType.Interface)] QEConnection pOtherConnection, [In] QEMatchConnectionOptionEnum matchOptions = QEMatchConnectionOptionEnum.QEMatchConnection_Default);

        /// <summary>
        /// Has no DispId, unlike the other connection methods here. The same cookie-taking pair is
        /// declared on every persistable class in this file.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);

        /// <summary>
        /// Takes the same int cookie type as PrepareToSave.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Implicit numbering gives Open = 0, Closed = 1 and Opening = 2, so a zeroed value reads as
    /// Open.
    /// </summary>
    [Guid("D5CDA2D2-32A3-11D4-AAA2-00902741F1FC")]
    public enum QEConnectionStateEnum
    {
        QEConnectionOpen,
        QEConnectionClosed,
        QEConnectionOpening
    }

    /// <summary>
    /// Because of the CoClass attribute, new QEConnections() in C# creates a QEConnectionsClass
    /// instance through COM.
    /// </summary>
    [ComImport, Guid("B7E86066-329E-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEConnectionsClass))]
    public interface QEConnections : IQEConnections
    {
    }

    /// <summary>
    /// Implementing IEnumerable lets managed code iterate the collection with foreach.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("B7E86066-329E-11D4-AAA2-00902741F1FC")]
    public class QEConnectionsClass : IQEConnections, QEConnections, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM new-enum slot. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, and FRestricted hides the member from scripting and
        /// macro clients. All the collection classes below repeat this pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Takes a connection and returns a QERowset. Every collection class in this file exposes
        /// the same method, with a DispId of 2 or 4.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Sequential codes: 0 is Unknown, 1 is Available and 2 is NotAvailable.
    /// CheckDataSourceAvailability fills both of its outputs with these values.
    /// </summary>
    [Guid("D5CDA2D3-32A3-11D4-AAA2-00902741F1FC")]
    public enum QEDataSourceAvailabilityEnum
    {
        QEDataSourceAvailabilityUnknown,
        QEDataSourceAvailable,
        QEDataSourceNotAvailable
    }

    /// <summary>
    /// Combines the field interface with IQEPersist, so one reference can be used both as a field
    /// and for saving.
    /// </summary>
    [ComImport, Guid("882CF9C2-429B-11D4-BF2A-00609708411E"), CoClass(typeof(QEDatabaseFieldClass))]
    public interface QEDatabaseField : IQEDatabaseField, IQEPersist
    {
    }

    /// <summary>
    /// Same GUID as the QEDatabaseField interface, which is what lets new QEDatabaseField() create
    /// this class.
    /// </summary>
    [ComImport, Guid("882CF9C2-429B-11D4-BF2A-00609708411E"), ClassInterface(ClassInterfaceType.None)]
    public class QEDatabaseFieldClass : IQEDatabaseField, QEDatabaseField, IQEPersist
    {
        /// <summary>
        /// Hidden member. It takes another database field and reports the outcome as a
        /// QEChangeTypeEnum, whereas QEIndexClass.Update reports a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(101)]
        public virtual extern QEChangeTypeEnum Update([In, MarshalAs(UnmanagedType.Interface)] QEDatabaseField pField);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Values run from Unspecified = 0 through nanosecond = 15 in the order listed. For example,
    /// Year = 1, Second = 6, millisecond = 9 and microsecond = 12.
    /// </summary>
    [Guid("6E6F82BC-0AE2-4A64-BFAC-9481699C8234")]
    public enum QEDateTimePrecisionEnum
    {
        QEDateTimePrecision_Unspecified,
        QEDateTimePrecision_Year,
        QEDateTimePrecision_Month,
        QEDateTimePrecision_Day,
        QEDateTimePrecision_Hour,
        QEDateTimePrecision_Minute,
        QEDateTimePrecision_Second,
        QEDateTimePrecision_tenthSecond,
        QEDateTimePrecision_hundredthSecond,
        QEDateTimePrecision_millisecond,
        QEDateTimePrecision_tenthMillisecond,
        QEDateTimePrecision_hundredthMillisecond,
        QEDateTimePrecision_microsecond,
        QEDateTimePrecision_tenthMicrosecond,
        QEDateTimePrecision_hundredthMicrosecond,
        QEDateTimePrecision_nanosecond
    }

    /// <summary>
    /// Bit values: Default (0) sets no bit, and options are combined with OR. For example,
    /// IncludeSchema | IncludeData = 3, and adding DynamicXmlSchema (0x10) gives 19. Without a
    /// Flags attribute, ToString on a combined value returns the number rather than the names.
    /// </summary>
    [Guid("ACE52581-624D-11D5-BF2B-00609708411E")]
    public enum QEEncapsulateRowsetOptionEnum
    {
        QEEncapsulateRowset_Default = 0,
        QEEncapsulateRowset_IncludeSchema = 1,
        QEEncapsulateRowset_IncludeData = 2,
        QEEncapsulateRowset_IncludeRowNumbers = 4,
        QEEncapsulateRowset_IncludeChildRowsets = 8,
        QEEncapsulateRowset_DynamicXmlSchema = 0x10
    }

    /// <summary>
    /// Created through QEErrorsClass via the CoClass attribute.
    /// </summary>
    [ComImport, CoClass(typeof(QEErrorsClass)), Guid("210D3821-32A9-11D4-AAA2-00902741F1FC")]
    public interface QEErrors : IQEErrors
    {
    }

    /// <summary>
    /// Enumerable with foreach through the same new-enum pattern as QEConnectionsClass.
    /// </summary>
    [ComImport, Guid("210D3821-32A9-11D4-AAA2-00902741F1FC"), ClassInterface(ClassInterfaceType.None)]
    public class QEErrorsClass : IQEErrors, QEErrors, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Sequential codes: Ok = 0, Error = 1, Canceled = 2.
    /// </summary>
    [Guid("B82ADE61-32A4-11D4-AAA2-00902741F1FC")]
    public enum QEEventStatusEnum
    {
        QEEventStatus_Ok,
        QEEventStatus_Error,
        QEEventStatus_Canceled
    }

    /// <summary>
    /// Created through QEExplorerClass via the CoClass attribute.
    /// </summary>
    [ComImport, Guid("B7E8607B-329E-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEExplorerClass))]
    public interface QEExplorer : IQEExplorer
    {
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("B7E8607B-329E-11D4-AAA2-00902741F1FC")]
    public class QEExplorerClass : IQEExplorer, QEExplorer
    {
        /// <summary>
        /// The object to look up is passed as a VARIANT, so the parameter type does not restrict
        /// its kind; the result is a single explorer node.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QEExplorerNode FindNode([In, MarshalAs(UnmanagedType.Struct)] object dbObject);
    }

    /// <summary>
    /// Created through QEExplorerNodeClass via the CoClass attribute.
    /// </summary>
    [ComImport, Guid("B7E8607D-329E-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEExplorerNodeClass))]
    public interface QEExplorerNode : IQEExplorerNode
    {
    }

    [ComImport, Guid("B7E8607D-329E-11D4-AAA2-00902741F1FC"), ClassInterface(ClassInterfaceType.None)]
    public class QEExplorerNodeClass : IQEExplorerNode, QEExplorerNode
    {
        /// <summary>
        /// Takes no arguments and returns nothing, so callers observe its effect only by reading
        /// the node afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void RefreshChildNodes();
    }

    /// <summary>
    /// Sequential node types from Root = 0 through Table = 5, in the order listed.
    /// </summary>
    [Guid("0873E2C1-32A8-11D4-AAA2-00902741F1FC")]
    public enum QEExplorerNodeTypeEnum
    {
        QEExplorerNode_Root,
        QEExplorerNode_CurrentConnections,
        QEExplorerNode_DatabaseType,
        QEExplorerNode_Connection,
        QEExplorerNode_Qualifier,
        QEExplorerNode_Table
    }

    /// <summary>
    /// Created through QEExplorerNodesClass via the CoClass attribute.
    /// </summary>
    [ComImport, Guid("210D37F4-32A9-11D4-AAA2-00902741F1FC"), CoClass(typeof(QEExplorerNodesClass))]
    public interface QEExplorerNodes : IQEExplorerNodes
    {
    }

    /// <summary>
    /// Iterable with foreach like the other collection classes.
    /// </summary>
    [ComImport, Guid("210D37F4-32A9-11D4-AAA2-00902741F1FC"), ClassInterface(ClassInterfaceType.None)]
    public class QEExplorerNodesClass : IQEExplorerNodes, QEExplorerNodes, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Combines the expression-field interface with IQEPersist.
    /// </summary>
    [ComImport, CoClass(typeof(QEExpressionFieldClass)), Guid("882CF9C4-429B-11D4-BF2A-00609708411E")]
    public interface QEExpressionField : IQEExpressionField, IQEPersist
    {
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("882CF9C4-429B-11D4-BF2A-00609708411E")]
    public class QEExpressionFieldClass : IQEExpressionField, QEExpressionField, IQEPersist
    {
        /// <summary>
        /// Takes no arguments; the expression text it works from is supplied earlier, for example
        /// through CreateExpressionField.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(104)]
        public virtual extern void Parse();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Values 0, 1 and 2. IsBinary and IsUnicode occupy distinct bits, but no member is named for
    /// their combination, 3.
    /// </summary>
    [Guid("578174BC-401F-499C-A579-2A6F1D971215")]
    public enum QEFieldAttributeEnum
    {
        QEFieldAttribute_Default,
        QEFieldAttribute_IsBinary,
        QEFieldAttribute_IsUnicode
    }

    /// <summary>
    /// Sequential kinds from Unknown = 0 through Parameter = 4.
    /// </summary>
    [Guid("7842CDD2-32AC-11D4-AAA2-00902741F1FC")]
    public enum QEFieldKindEnum
    {
        QEFieldKind_Unknown,
        QEFieldKind_Database,
        QEFieldKind_Expression,
        QEFieldKind_SummaryField,
        QEFieldKind_Parameter
    }

    [ComImport, CoClass(typeof(QEFieldsClass)), Guid("210D37FD-32A9-11D4-AAA2-00902741F1FC")]
    public interface QEFields : IQEFields
    {
    }

    /// <summary>
    /// The only collection here whose Add takes the base IQEField interface instead of a coclass
    /// interface.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("210D37FD-32A9-11D4-AAA2-00902741F1FC")]
    public class QEFieldsClass : IQEFields, QEFields, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Accepts any object that implements IQEField, marshaled as an interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] IQEField pField);

        /// <summary>
        /// The index is a VARIANT, so the parameter type alone does not fix whether a position or
        /// another key is expected.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);

        /// <summary>
        /// Sits at DispId 4 here because Add and Remove take 2 and 3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Returned by QEConnectionClass.GetForeignKeyInfo.
    /// </summary>
    [ComImport, Guid("A6C27DA4-7396-11D4-AAC5-00902741F1FC"), CoClass(typeof(QEForeignKeyInfoItemsClass))]
    public interface QEForeignKeyInfoItems : IQEForeignKeyInfoItems
    {
    }

    [ComImport, Guid("A6C27DA4-7396-11D4-AAC5-00902741F1FC"), ClassInterface(ClassInterfaceType.None)]
    public class QEForeignKeyInfoItemsClass : IQEForeignKeyInfoItems, QEForeignKeyInfoItems, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Combines the index interface with IQEPersist.
    /// </summary>
    [ComImport, CoClass(typeof(QEIndexClass)), Guid("210D3807-32A9-11D4-AAA2-00902741F1FC")]
    public interface QEIndex : IQEIndex, IQEPersist
    {
    }

    [ComImport, Guid("210D3807-32A9-11D4-AAA2-00902741F1FC"), ClassInterface(ClassInterfaceType.None)]
    public class QEIndexClass : IQEIndex, QEIndex, IQEPersist
    {
        /// <summary>
        /// Hidden member. Unlike QEDatabaseFieldClass.Update, it reports its result as a bool
        /// instead of a change-type code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern bool Update([In, MarshalAs(UnmanagedType.Interface)] QEIndex pIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Created through QEIndexesClass via the CoClass attribute.
    /// </summary>
    [ComImport, CoClass(typeof(QEIndexesClass)), Guid("210D3805-32A9-11D4-AAA2-00902741F1FC")]
    public interface QEIndexes : IQEIndexes
    {
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("210D3805-32A9-11D4-AAA2-00902741F1FC")]
    public class QEIndexesClass : IQEIndexes, QEIndexes, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Bit values: each join type has its own bit, and Unknown is 0. For example, QELeftOuterJoin |
    /// QERightOuterJoin = 6. The highest value, QETableRelationJoin, is 0x200 = 512.
    /// </summary>
    [Guid("C5B4B3C1-478A-11D4-BF2A-00609708411E")]
    public enum QEJoinTypeEnum
    {
        QEUnknownJoin = 0,
        QEInnerJoin = 1,
        QELeftOuterJoin = 2,
        QERightOuterJoin = 4,
        QEFullOuterJoin = 8,
        QEUnionJoin = 0x10,
        QECrossJoin = 0x20,
        QEParallelJoin = 0x40,
        QESeriesJoin = 0x80,
        QEProductJoin = 0x100,
        QETableRelationJoin = 0x200
    }

    /// <summary>
    /// Combines the link interface with IQEPersist.
    /// </summary>
    [ComImport, Guid("F1F180B8-84A6-4084-A493-15795BF89514"), CoClass(typeof(QELinkClass))]
    public interface QELink : IQELink, IQEPersist
    {
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("F1F180B8-84A6-4084-A493-15795BF89514")]
    public class QELinkClass : IQELink, QELink, IQEPersist
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Sequential codes, not bits, even though this enum spells its values out explicitly. Subtree
    /// = 0 and Unknown = 3.
    /// </summary>
    [Guid("F8A3C761-4791-11D4-BF2A-00609708411E")]
    public enum QELinkOperandTypeEnum
    {
        QELinkSubtreeOperand = 0,
        QELinkFieldOperand = 1,
        QELinkLiteralOperand = 2,
        QELinkUnknownOperand = 3
    }

    /// <summary>
    /// Bit values that start at 1, so no member is named for 0 and default(QELinkOperatorEnum)
    /// prints as "0". For example, QEEqualLink | QENotEqualLink = 12, and QEUnknownLink is 0x1000 =
    /// 4096.
    /// </summary>
    [Guid("C5B4B3C2-478A-11D4-BF2A-00609708411E")]
    public enum QELinkOperatorEnum
    {
        QEAndLink = 1,
        QEOrLink = 2,
        QEEqualLink = 4,
        QENotEqualLink = 8,
        QELessThanLink = 0x10,
        QELessThanOrEqualLink = 0x20,
        QEGreaterThanLink = 0x40,
        QEGreaterThanOrEqualLink = 0x80,
        QEPlusLink = 0x100,
        QEMinusLink = 0x200,
        QEMultiplyLink = 0x400,
        QEDivideLink = 0x800,
        QEUnknownLink = 0x1000
    }

    [ComImport, Guid("7F1BACE5-C9CF-4D9F-9CD3-96E686A6DC33"), CoClass(typeof(QELinksClass))]
    public interface QELinks : IQELinks
    {
    }

    /// <summary>
    /// Add here takes the QELink coclass interface, not a base interface as QEFieldsClass.Add does.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("7F1BACE5-C9CF-4D9F-9CD3-96E686A6DC33")]
    public class QELinksClass : IQELinks, QELinks, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] QELink pLink);

        /// <summary>
        /// The index is passed as a VARIANT, as in QEFieldsClass.Remove.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// Used by QEConnectionClass.MatchesConnection, where Default (0) is the parameter's default
    /// value.
    /// </summary>
    [Guid("B858C1A1-C7CB-11D4-BF2A-00609708411E")]
    public enum QEMatchConnectionOptionEnum
    {
        QEMatchConnection_Default,
        QEMatchConnection_MatchAuthentication
    }
}
