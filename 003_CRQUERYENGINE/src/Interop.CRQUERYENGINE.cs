/*
 * Declares managed views of COM interfaces for a query engine's connections, connection
 * collections, database fields, errors and explorer nodes, plus one event sink class. Each
 * interface is ComImport with a fixed GUID, so the runtime casts a COM object to it by querying
 * that interface ID. The declaration order, DispIds and marshaling attributes must match the COM
 * type for both vtable and dispatch calls to reach the right member. The three collection
 * interfaces return their enumerator under DISPID_NEWENUM and also offer BuildSchemaRowset on a
 * given connection. The sink class receives FetchValue callbacks and hands them to a delegate.
 */
using System;
using System.Collections;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace CRQUERYENGINE
{
    /// <summary>
    /// Dual, non-extensible interface inheriting IQEBase, so its own vtable slots follow the base's
    /// members and must keep this order.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), 
     Guid("B7E86067-329E-11D4-AAA2-00902741F1FC"), 
     ComImport]
    public interface IQEConnection : IQEBase
    {
        /// <summary>
        /// InternalCall means there is no managed body and the runtime forwards the call to the COM
        /// object; omitting the option passes QEOpenConnection_Default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(7)]
        void Open([In]QEOpenConnectionOptionEnum connectOptions = QEOpenConnectionOptionEnum.QEOpenConnection_Default);
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(8)]
        void Close();
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(9)]
        void Cancel();
        /// <summary>
        /// Both results come back through out parameters as values of the same availability enum,
        /// one for the DLL and one for the server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(11)]
        void CheckDataSourceAvailability(out QEDataSourceAvailabilityEnum pDllAvailable, out QEDataSourceAvailabilityEnum pServerAvailable);
        /// <summary>
        /// Both strings cross as BSTRs; omitted arguments default to QEUnknownValue and zero for
        /// size, attributes and precision.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(14)]
        QEExpressionField CreateExpressionField([In, MarshalAs(UnmanagedType.BStr)]string exprText, [In, MarshalAs(UnmanagedType.BStr)]string fieldName, [In]QEValueTypeEnum DataType = QEValueTypeEnum.QEUnknownValue, [In]int FieldSize = 0, [In]int fieldAttributes = 0, [In]int fieldPrecision = 0);
        /// <summary>
        /// Both tables are passed as VARIANTs and marked Optional, so either can be left out of the
        /// call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(15)]
        QEForeignKeyInfoItems GetForeignKeyInfo([In, Optional, MarshalAs(UnmanagedType.Struct)]object pkTable, [In, Optional, MarshalAs(UnmanagedType.Struct)]object fkTable);
        /// <summary>
        /// rowsetInfo is sent as a VARIANT, the option defaults to QEOpenRowset_Default through
        /// DefaultParameterValue, and parameterValueInfo may be omitted.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(17)]
        QERowset OpenRowset([In, MarshalAs(UnmanagedType.Struct)]object rowsetInfo, [In, Optional, DefaultParameterValue(QEOpenRowsetOptionEnum.QEOpenRowset_Default)]QEOpenRowsetOptionEnum openRowsetOptions, [In, Optional, MarshalAs(UnmanagedType.Struct)]object parameterValueInfo);
        /// <summary>
        /// FHidden keeps this member out of normal type-library browsing; it takes and returns
        /// property sets as COM interfaces.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(18), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        QEProperties HandleDbLogonUIRequest([In, MarshalAs(UnmanagedType.Struct)]object requestHandleID, [In, MarshalAs(UnmanagedType.BStr)]string context, [In, MarshalAs(UnmanagedType.Interface)]QEProperties pLogonUIProps);
        /// <summary>
        /// Reports connection-level and property-level changes separately through two out values of
        /// the same change-type enum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(20)]
        void Resync(out QEChangeTypeEnum pConnectionChanges, out QEChangeTypeEnum pPropertyChanges);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(21), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        QETable MakeTable([In, MarshalAs(UnmanagedType.BStr)]string pName, [In, MarshalAs(UnmanagedType.BStr)]string pDesc, [In, MarshalAs(UnmanagedType.BStr)]string pQualifiedName, [In, MarshalAs(UnmanagedType.BStr)]string pAlias, [In]QETableTypeEnum tableType, [In]bool IsLinkable);
        /// <summary>
        /// Compares against another connection passed as a COM interface; matchOptions defaults to
        /// QEMatchConnection_Default when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(24)]
        bool MatchesConnection([In, MarshalAs(UnmanagedType.Interface)]QEConnection pOtherConnection, [In]QEMatchConnectionOptionEnum matchOptions = QEMatchConnectionOptionEnum.QEMatchConnection_Default);
    }

    /// <summary>
    /// Connection collection that is also IEnumerable, so it can be used in a foreach loop.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("B7E86065-329E-11D4-AAA2-00902741F1FC"), ComImport]
    public interface IQEConnections : IQEBase, IEnumerable
    {
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM; the custom marshaler wraps the returned COM enumerator as
        /// an IEnumerator, and new hides the inherited IEnumerable member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    /// <summary>
    /// Extends IQEField, so field members come first in the vtable.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("882CF9C1-429B-11D4-BF2A-00609708411E"), ComImport]
    public interface IQEDatabaseField : IQEField
    {
        /// <summary>
        /// Takes another field by interface and returns a change-type value describing the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(101), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        QEChangeTypeEnum Update([In, MarshalAs(UnmanagedType.Interface)]QEDatabaseField pField);
    }

    /// <summary>
    /// Error collection, enumerable in the same way as the connection collection.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), ComImport, Guid("210D3820-32A9-11D4-AAA2-00902741F1FC")]
    public interface IQEErrors : IQEBase, IEnumerable
    {
        /// <summary>
        /// Same DISPID_NEWENUM enumerator marshaling as the connection collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    /// <summary>
    /// Explorer entry point with a single lookup method beyond IQEBase.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("B7E8607A-329E-11D4-AAA2-00902741F1FC"), ComImport]
    public interface IQEExplorer : IQEBase
    {
        /// <summary>
        /// The database object is passed as a VARIANT, so any COM-wrappable value can be supplied.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
        QEExplorerNode FindNode([In, MarshalAs(UnmanagedType.Struct)]object dbObject);
    }

    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("B7E8607C-329E-11D4-AAA2-00902741F1FC"), ComImport]
    public interface IQEExplorerNode : IQEBase
    {
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
        void RefreshChildNodes();
    }

    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("210D37F3-32A9-11D4-AAA2-00902741F1FC"), ComImport]
    public interface IQEExplorerNodes : IQEBase, IEnumerable
    {
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), 
         MethodImpl(MethodImplOptions.InternalCall)]
        new IEnumerator GetEnumerator();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
        QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)]QEConnection pConnection);
    }

    /// <summary>
    /// ClassInterface None means COM sees only _IQERowsetColumnEvents on this class, and FHidden
    /// hides it from type-library browsing.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class _IQERowsetColumnEvents_SinkHelper : _IQERowsetColumnEvents
    {
        // Fields
        public _IQERowsetColumnEvents_FetchValueEventHandler m_FetchValueDelegate;
        /// <summary>
        /// Public and set to zero by the constructor; nothing in this class reads or changes it.
        /// </summary>
        public int m_dwCookie;

        // Methods
        public void FetchValue(IQEField field, ref object value)
        {
            // With no delegate attached, the callback returns at once and value stays as the
            // caller sent it.
            if (this.m_FetchValueDelegate != null)
            {
                // value is passed by reference, so a replacement assigned by the handler goes back
                // to the COM caller.
                this.m_FetchValueDelegate(field, ref value);
                return;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create the sink; both fields start empty.
        /// </summary>
        internal _IQERowsetColumnEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_FetchValueDelegate = null;
        }
    }
}
