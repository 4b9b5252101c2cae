/*
 * Declares a creatable managed wrapper over a COM class, identified by its GUID, through which a
 * caller reads and writes the fields of a response record and asks the COM object to load, write,
 * clean and clear that record. The class declares no managed fields, and every member is an extern
 * InternalCall stub, so the runtime forwards each call into the COM object, which holds all state.
 * Field values cross as BSTR strings through get_/set_ pairs that share one DispId, and two fields
 * cross as RespFileType. The load and write methods report their outcome as a RespErrType value,
 * while a failing HRESULT still surfaces as an exception.
 */
namespace GalriTo {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport together with the Guid makes `new PccResponseClass()` create the COM object
    /// through the runtime's activation path rather than a managed constructor, so the class must
    /// be registered on the machine or construction throws a COMException. ClassInterfaceType.None
    /// stops the runtime from generating a class interface, so the object is reached only through
    /// _PccResponse and PccResponse. Each instance is a runtime callable wrapper.
    /// Marshal.ReleaseComObject or FinalReleaseComObject frees the COM object at a chosen point;
    /// otherwise it lives until the wrapper is finalized.
    /// </summary>
    [ComImport]
    [Guid("CB83DA6E-78E2-4B5C-A00E-D2E84C1FDE1A")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PccResponseClass : _PccResponse, PccResponse {
        /// <summary>
        /// Every getter in this class has this shape. InternalCall hands the call to the COM
        /// object, and the BStr return attribute turns the returned BSTR into a new managed string.
        /// A count like this one therefore reaches the caller as text, and any numeric parsing is
        /// the caller's job. The method declares no PreserveSig, so a failing HRESULT from the COM
        /// side is thrown as an exception rather than returned.
        /// </summary>
        [DispId(1745027221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RecordCount();

        /// <summary>
        /// The setter shares the getter's DispId. Under IDispatch one member id covers both
        /// accessors, and the invoke kind, property get or property put, decides which one runs.
        /// The value is passed by ref with In and Out, so it is marshaled to the COM side as a BSTR
        /// pointer and then copied back into a new managed string. On return, the caller's variable
        /// may therefore refer to a different string than the one it passed.
        /// </summary>
        [DispId(1745027221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_RecordCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Because the parameter is ref, plain C# needs a local variable here rather than a literal
        /// or a property value. For COM import types the C# compiler also accepts the argument
        /// without ref and passes a hidden temporary instead. In that case, any string the COM side
        /// writes back goes into the temporary and never reaches the caller.
        /// </summary>
        [DispId(1745027220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_BatchNumber([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// A null BSTR returned by the COM object comes back as a null managed string. Callers of
        /// this getter and of the others should therefore allow for null as well as empty text
        /// before trimming or comparing.
        /// </summary>
        [DispId(1745027220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_BatchNumber();

        /// <summary>
        /// The date crosses as plain text, not as a DateTime or a COM DATE, so it keeps whatever
        /// format the COM object stores. This wrapper performs no conversion in either direction.
        /// </summary>
        [DispId(1745027219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AuthDate([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AuthDate();

        /// <summary>
        /// Amounts such as this one are strings at this boundary. If they are parsed to decimal, an
        /// explicit culture matters: decimal.Parse("12.50") under a culture whose decimal separator
        /// is a comma reads the dot as a group separator and yields 1250 instead of 12.5.
        /// </summary>
        [DispId(1745027218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CashBack([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CashBack();

        /// <summary>
        /// No member in this class derives one amount from another. Whatever relation holds between
        /// the due, authorized and cash back amounts is kept by the COM object or by the caller,
        /// not by this wrapper, and setting one field here does not touch the others.
        /// </summary>
        [DispId(1745027217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AmountDue([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AmountDue();

        /// <summary>
        /// The authorized amount uses the same in-out BSTR setter as the other amounts. A value
        /// read back through get_AuthAmount is whatever the COM object last stored, which need not
        /// be the exact string passed in.
        /// </summary>
        [DispId(1745027216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AuthAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AuthAmount();

        /// <summary>
        /// Times travel as strings, like the dates. Ordering two of them as text only matches time
        /// order when both use the same fixed-width layout.
        /// </summary>
        [DispId(1745027215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TransTime([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TransTime();

        /// <summary>
        /// The total time is a separate field with its own DispId. This wrapper does not add
        /// individual times to produce it.
        /// </summary>
        [DispId(1745027214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TotTransTime([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TotTransTime();

        /// <summary>
        /// Sizes are strings, so comparing them as text gives lexical order, not numeric order. For
        /// example, an ordinal comparison puts "9" after "10" because the character 9 sorts after
        /// 1. Parse both values before comparing them.
        /// </summary>
        [DispId(1745027213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ConfigSize([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ConfigSize();

        /// <summary>
        /// The current size and the configured size are set and read independently. No check in
        /// this wrapper keeps one within the other.
        /// </summary>
        [DispId(1745027212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CurrSize([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CurrSize();

        /// <summary>
        /// Codes are kept as text, so leading zeros survive the round trip. "05" and "5" are
        /// different strings, and comparing them with ordinal string equality treats them as
        /// different codes.
        /// </summary>
        [DispId(1745027211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AuxRespCode([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AuxRespCode();

        /// <summary>
        /// The void balance is another amount carried as a BSTR string, with the same null and
        /// culture concerns as the other amounts.
        /// </summary>
        [DispId(1745027210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_VoidBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_VoidBalance();

        /// <summary>
        /// The lower-case first letter is part of the member name as declared. Early-bound calls
        /// reach the member through this method and its DispId, whatever its spelling.
        /// </summary>
        [DispId(1745027209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_eCommIndicator([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_eCommIndicator();

        /// <summary>
        /// The cardholder value passes through as an ordinary managed string. After the call, it
        /// stays in managed memory like any other string until it is collected.
        /// </summary>
        [DispId(1745027208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CardholderId([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CardholderId();

        [DispId(1745027207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AccountDataSrc([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AccountDataSrc();

        /// <summary>
        /// The estimated and final gratuity are separate fields with adjacent DispIds. Setting one
        /// does not change the other through this wrapper.
        /// </summary>
        [DispId(1745027205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_GratuityAmntEst([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GratuityAmntEst();

        [DispId(1745027204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_GratuityAmnt([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GratuityAmnt();

        /// <summary>
        /// The item identifier crosses as text, so identifiers with leading zeros or letters
        /// round-trip unchanged.
        /// </summary>
        [DispId(1745027203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ItemID([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ItemID();

        /// <summary>
        /// From this pair through the purchase card pair, the getter is declared before its setter.
        /// The two still share one DispId, exactly like the pairs declared setter first.
        /// </summary>
        [DispId(1745027202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Result();

        [DispId(1745027202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Result([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Result and ResultCode are distinct members with distinct DispIds. Each must be read with
        /// its own getter, and setting one leaves the other as it was in this wrapper.
        /// </summary>
        [DispId(1745027201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ResultCode();

        [DispId(1745027201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ResultCode([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The flag is a string, not a bool, so callers must test its text rather than treat it as
        /// true or false, and a null or empty value needs its own branch.
        /// </summary>
        [DispId(1745027200)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CmrclCardFlag();

        [DispId(1745027200)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CmrclCardFlag([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The network identifier is read and written as an opaque string; this wrapper does not
        /// interpret it.
        /// </summary>
        [DispId(1745027199)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_NetID();

        [DispId(1745027199)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_NetID([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Auth and Auth_Src_Code further down are separate members with separate DispIds. Reading
        /// one never yields the other.
        /// </summary>
        [DispId(1745027198)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Auth();

        [DispId(1745027198)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Auth([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Reference and TransactionReferenceNumber further down are independent fields. This
        /// wrapper does not copy one into the other.
        /// </summary>
        [DispId(1745027197)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Reference();

        [DispId(1745027197)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Reference([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The member name is used as declared. Like every accessor here, its value is an
        /// uninterpreted BSTR string.
        /// </summary>
        [DispId(1745027196)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ADDRESVER();

        [DispId(1745027196)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ADDRESVER([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// TDate is one of several date and time fields in this class. The others are AuthDate,
        /// TransTime and TransDateTime, and each is stored separately.
        /// </summary>
        [DispId(1745027195)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TDate();

        [DispId(1745027195)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TDate([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The ticket value is an opaque string, and any numbering scheme it follows is left to the
        /// COM object.
        /// </summary>
        [DispId(1745027194)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Ticket();

        [DispId(1745027194)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Ticket([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// TransNum, TraceNumber and PendingNumber are each kept as strings. A numeric-looking
        /// value such as "000123" keeps its zeros only while it stays a string.
        /// </summary>
        [DispId(1745027193)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TransNum();

        [DispId(1745027193)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TransNum([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// These pairs carry strings whose content this class does not shape. They are set and read
        /// like every other field here.
        /// </summary>
        [DispId(1745027192)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TItem();

        [DispId(1745027192)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TItem([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The batch value here is a separate field from BatchNumber, with its own DispId.
        /// </summary>
        [DispId(1745027191)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TBATCH();

        [DispId(1745027191)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TBATCH([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027190)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TI();

        [DispId(1745027190)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TI([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Odd names in this run are used exactly as declared. Each pair is another get and put on
        /// the same DispId.
        /// </summary>
        [DispId(1745027189)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TICODE();

        [DispId(1745027189)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TICODE([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The getter and setter follow the shared pattern: the value is returned as a BSTR and
        /// passed in by ref as a BSTR.
        /// </summary>
        [DispId(1745027188)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_IND();

        [DispId(1745027188)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_IND([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027187)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MSI();

        [DispId(1745027187)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_MSI([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Ret is distinct from ReturnCode further down; the two are reached through different
        /// DispIds.
        /// </summary>
        [DispId(1745027186)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Ret();

        [DispId(1745027186)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Ret([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027185)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PEM();

        [DispId(1745027185)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PEM([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027184)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TIM();

        [DispId(1745027184)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TIM([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027183)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ACI();

        [DispId(1745027183)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ACI([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// RespCode, ResultCode, AuxRespCode and ReturnCode are four separate code fields. A caller
        /// checking an outcome must read the one it needs, because this wrapper does not merge
        /// them.
        /// </summary>
        [DispId(1745027182)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RespCode();

        [DispId(1745027182)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_RespCode([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The record value is a plain string, and the COM object alone decides what it contains.
        /// </summary>
        [DispId(1745027181)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RRec();

        [DispId(1745027181)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_RRec([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The card type is text, not an enum, so comparisons against expected values must match
        /// the stored spelling and case exactly.
        /// </summary>
        [DispId(1745027180)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CCType();

        [DispId(1745027180)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CCType([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The verification response is a string code like the others. An unset value may come back
        /// null or empty.
        /// </summary>
        [DispId(1745027179)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CVV2Response();

        [DispId(1745027179)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CVV2Response([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The purchase card field is the last pair declared getter first; from RespType onward the
        /// setter comes first again.
        /// </summary>
        [DispId(1745027178)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PurchaseCard();

        [DispId(1745027178)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PurchaseCard([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Unlike the string fields, RespFileType crosses without a MarshalAs attribute, so it uses
        /// that type's default marshaling instead of a BSTR conversion. It is still passed by ref
        /// with In and Out, so the COM side can write a value back into the caller's variable.
        /// </summary>
        [DispId(1745027177)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_RespType([In][Out] ref RespFileType p0);

        /// <summary>
        /// The getter returns RespFileType directly, with no string parsing needed. WriteFile takes
        /// the same type as its first argument.
        /// </summary>
        [DispId(1745027177)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern RespFileType get_RespType();

        /// <summary>
        /// The file name is passed as a string path. Nothing here checks that the path exists or is
        /// well formed before the COM object receives it.
        /// </summary>
        [DispId(1745027175)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_FileName([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027175)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_FileName();

        /// <summary>
        /// InpType uses the same RespFileType as RespType but its own DispId, so the two can hold
        /// different values. This wrapper does not keep them equal.
        /// </summary>
        [DispId(1745027174)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_InpType([In][Out] ref RespFileType p0);

        [DispId(1745027174)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern RespFileType get_InpType();

        /// <summary>
        /// The XDR file name is one more path-like string, separate from FileName, and each is set
        /// and read on its own.
        /// </summary>
        [DispId(1745027173)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_XDRFile([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027173)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_XDRFile();

        /// <summary>
        /// TroutD is an opaque string field reached through its own DispId.
        /// </summary>
        [DispId(1745027172)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TroutD([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027172)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TroutD();

        /// <summary>
        /// The user name crosses as text, and any trimming or case handling is left to whichever
        /// side needs it.
        /// </summary>
        [DispId(1745027171)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_UserName([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027171)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_UserName();

        /// <summary>
        /// The underscores are part of the declared member name, and its value follows the shared
        /// BSTR rules.
        /// </summary>
        [DispId(1745027170)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Auth_Src_Code([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027170)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Auth_Src_Code();

        /// <summary>
        /// From here through the reactivate totals, the fields come in count and total amount
        /// pairs, each stored as two independent strings. Adding them as strings concatenates: "3"
        /// + "4" gives "34", not 7. Parse each value before summing across pairs.
        /// </summary>
        [DispId(1745027169)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_SaleCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027169)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_SaleCount();

        /// <summary>
        /// The sale total is not recomputed from the sale count or from any other field; it holds
        /// whatever was last set or loaded.
        /// </summary>
        [DispId(1745027168)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_SaleTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027168)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_SaleTotalAmount();

        [DispId(1745027167)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ActivationCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027167)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ActivationCount();

        [DispId(1745027166)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ActivationTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027166)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ActivationTotalAmount();

        [DispId(1745027165)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CreditCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027165)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CreditCount();

        [DispId(1745027164)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CreditTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027164)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CreditTotalAmount();

        /// <summary>
        /// The void count and void total are a pair of their own, distinct from VoidBalance above.
        /// </summary>
        [DispId(1745027163)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_VoidCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027163)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_VoidCount();

        [DispId(1745027162)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_VoidTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027162)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_VoidTotalAmount();

        [DispId(1745027161)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddValueCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027161)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddValueCount();

        [DispId(1745027160)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddValueTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027160)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddValueTotalAmount();

        /// <summary>
        /// The tip pair follows the same count-and-amount layout. None of these totals is derived
        /// from the gratuity fields.
        /// </summary>
        [DispId(1745027159)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TipCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027159)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TipCount();

        [DispId(1745027158)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TipTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027158)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TipTotalAmount();

        [DispId(1745027157)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_BalanceTransferCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027157)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_BalanceTransferCount();

        [DispId(1745027156)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_BalanceTransferTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027156)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_BalanceTransferTotalAmount();

        /// <summary>
        /// Points fields appear as counts, totals and a separate PointsBalance further down. Each
        /// is an independent string.
        /// </summary>
        [DispId(1745027155)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PointsCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027155)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PointsCount();

        [DispId(1745027154)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PointsTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027154)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PointsTotalAmount();

        [DispId(1745027153)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddPointsCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027153)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddPointsCount();

        [DispId(1745027152)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddPointsTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027152)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddPointsTotalAmount();

        /// <summary>
        /// The miscellaneous message is free text. It may be long or empty, and nothing here limits
        /// its length.
        /// </summary>
        [DispId(1745027151)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_MiscMessage([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027151)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MiscMessage();

        /// <summary>
        /// TransDateTime is separate from TDate and TransTime. Setting it does not update them in
        /// this wrapper.
        /// </summary>
        [DispId(1745027150)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TransDateTime([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027150)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TransDateTime();

        /// <summary>
        /// Balances, like amounts, are strings, so parsing them needs an explicit culture for the
        /// same reason shown at set_CashBack.
        /// </summary>
        [DispId(1745027149)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_GiftCardBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027149)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GiftCardBalance();

        /// <summary>
        /// The image status is an opaque string whose meanings are set by the COM object.
        /// </summary>
        [DispId(1745027148)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ImageStatus([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027148)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ImageStatus();

        /// <summary>
        /// This balance and the one after it are separate fields with adjacent DispIds; each must
        /// be read on its own.
        /// </summary>
        [DispId(1745027147)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_EBTFoodBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027147)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_EBTFoodBalance();

        [DispId(1745027146)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_EBTCashBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027146)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_EBTCashBalance();

        /// <summary>
        /// The customer name, address and phone members from here on each hold one piece of text.
        /// This wrapper does not combine them into a single address.
        /// </summary>
        [DispId(1745027145)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CustomerFirstName([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027145)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CustomerFirstName();

        [DispId(1745027144)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CustomerMInit([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027144)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CustomerMInit();

        [DispId(1745027143)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CustomerLastName([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027143)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CustomerLastName();

        /// <summary>
        /// House number and street address are stored apart, so a caller building a full address
        /// must join them itself.
        /// </summary>
        [DispId(1745027142)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CustomerHouseNum([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027142)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CustomerHouseNum();

        [DispId(1745027141)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CustomerAddress([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027141)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CustomerAddress();

        /// <summary>
        /// The app number is another separate address part, carried as text.
        /// </summary>
        [DispId(1745027140)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CustomerAppNum([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027140)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CustomerAppNum();

        [DispId(1745027139)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CustomerCity([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027139)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CustomerCity();

        /// <summary>
        /// Unlike its neighbours, this member has no Customer prefix, but it is read and written
        /// the same way.
        /// </summary>
        [DispId(1745027138)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_State([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027138)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_State();

        /// <summary>
        /// Keeping the postal code as text preserves leading zeros: parsing "02134" to an integer
        /// gives 2134, which no longer round-trips.
        /// </summary>
        [DispId(1745027137)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ZipCode([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027137)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ZipCode();

        /// <summary>
        /// The account number is an ordinary managed string on this side of the call; the wrapper
        /// applies no masking.
        /// </summary>
        [DispId(1745027136)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AcctNum([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027136)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AcctNum();

        [DispId(1745027135)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReturnCode([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027135)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReturnCode();

        /// <summary>
        /// The credit limit and the maximum authorized amount below are independent amounts, and no
        /// comparison between them is made here.
        /// </summary>
        [DispId(1745027134)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CreditLimit([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027134)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CreditLimit();

        /// <summary>
        /// The phone number is kept as text, so separators and leading zeros stay as supplied.
        /// </summary>
        [DispId(1745027133)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Phone_Number([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027133)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Phone_Number();

        [DispId(1745027132)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_MaxAuthAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027132)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MaxAuthAmount();

        /// <summary>
        /// The restrict code is one more string code, distinct from the response and return codes.
        /// </summary>
        [DispId(1745027131)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_RestrictCode([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027131)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RestrictCode();

        /// <summary>
        /// AddText1 through AddText4 are four separate text slots with consecutive DispIds; setting
        /// one leaves the others unchanged.
        /// </summary>
        [DispId(1745027130)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddText1([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027130)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddText1();

        [DispId(1745027129)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddText2([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027129)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddText2();

        [DispId(1745027128)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddText3([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027128)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddText3();

        [DispId(1745027127)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AddText4([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027127)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AddText4();

        /// <summary>
        /// The PIN value crosses as a BSTR and lives on in managed memory as an ordinary string
        /// after the call.
        /// </summary>
        [DispId(1745027126)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_GiftPin([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027126)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_GiftPin();

        /// <summary>
        /// The transaction record is a single string, and any field layout inside it is defined by
        /// the COM object.
        /// </summary>
        [DispId(1745027125)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TransRecord([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027125)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TransRecord();

        /// <summary>
        /// The fee is an amount string and the note is free text; the two are set independently.
        /// </summary>
        [DispId(1745027124)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReturnCheckFee([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027124)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReturnCheckFee();

        [DispId(1745027123)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReturnCheckNote([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027123)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReturnCheckNote();

        /// <summary>
        /// The member name is used as declared, and the value is an opaque string.
        /// </summary>
        [DispId(1745027122)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PS2000Data([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027122)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PS2000Data();

        /// <summary>
        /// PointsBalance is separate from the points count and total pairs above.
        /// </summary>
        [DispId(1745027121)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PointsBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027121)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PointsBalance();

        /// <summary>
        /// Pre-auth and post-auth each have a count and an amount. Like the other total pairs, they
        /// are never reconciled by this wrapper.
        /// </summary>
        [DispId(1745027120)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PreAuthCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027120)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PreAuthCount();

        [DispId(1745027119)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PreAuthAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027119)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PreAuthAmount();

        [DispId(1745027118)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PostAuthCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027118)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PostAuthCount();

        [DispId(1745027117)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PostAuthAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027117)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PostAuthAmount();

        /// <summary>
        /// The issuance, deactivate, balance merge and adjust pairs continue the count-and-total
        /// layout, with one DispId per field.
        /// </summary>
        [DispId(1745027116)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_IssuanceCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027116)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_IssuanceCount();

        [DispId(1745027115)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_IssuanceTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027115)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_IssuanceTotalAmount();

        [DispId(1745027114)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_DeactivateCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027114)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DeactivateCount();

        [DispId(1745027113)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_DeactivateTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027113)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DeactivateTotalAmount();

        [DispId(1745027112)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_BalanceMergeCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027112)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_BalanceMergeCount();

        [DispId(1745027111)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_BalanceMergeTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027111)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_BalanceMergeTotalAmount();

        [DispId(1745027110)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_BalanceAdjustCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027110)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_BalanceAdjustCount();

        [DispId(1745027109)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_BalanceAdjustTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027109)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_BalanceAdjustTotalAmount();

        /// <summary>
        /// The lost or stolen report pair follows the same independent count-and-amount layout.
        /// </summary>
        [DispId(1745027108)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReportLostStolenCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027108)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReportLostStolenCount();

        [DispId(1745027107)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReportLostStolenTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027107)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReportLostStolenTotalAmount();

        /// <summary>
        /// The cashout and reactivate pairs close the run of count-and-total fields.
        /// </summary>
        [DispId(1745027106)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CashoutCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027106)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CashoutCount();

        [DispId(1745027105)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CashoutTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027105)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CashoutTotalAmount();

        [DispId(1745027104)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReactivateCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027104)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReactivateCount();

        [DispId(1745027103)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReactivateTotalAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027103)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReactivateTotalAmount();

        /// <summary>
        /// This available balance and the one at DCAvailBalance are separate strings, and neither
        /// is computed from TotalBalance.
        /// </summary>
        [DispId(1745027102)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CCAvailBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027102)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CCAvailBalance();

        /// <summary>
        /// The trace number is text, so zero padding is kept as given.
        /// </summary>
        [DispId(1745027101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TraceNumber([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TraceNumber();

        /// <summary>
        /// This reference number is independent of Reference above.
        /// </summary>
        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TransactionReferenceNumber([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TransactionReferenceNumber();

        [DispId(1745027099)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_DCAvailBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027099)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DCAvailBalance();

        /// <summary>
        /// The surcharge is one more amount string, and TransAmount does not include it
        /// automatically in this wrapper.
        /// </summary>
        [DispId(1745027098)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_SurchargeAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027098)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_SurchargeAmount();

        /// <summary>
        /// The receipt text is a single string and may span several lines; callers printing it
        /// should keep its line breaks.
        /// </summary>
        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Receipt([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Receipt();

        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TID([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TID();

        /// <summary>
        /// The processor value is an opaque string identifying whatever the COM object stores.
        /// </summary>
        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_Processor([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Processor();

        /// <summary>
        /// The termination status is a string code, separate from the result and response codes.
        /// </summary>
        [DispId(1745027094)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TerminationStatus([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027094)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TerminationStatus();

        /// <summary>
        /// The transaction amount follows the same culture-sensitive parsing concern as the other
        /// amounts.
        /// </summary>
        [DispId(1745027093)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TransAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027093)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TransAmount();

        [DispId(1745027092)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PaymentMedia([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027092)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PaymentMedia();

        /// <summary>
        /// The response text is free-form and distinct from all of the code fields. Display it as
        /// it is, rather than branching on it.
        /// </summary>
        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ResponseText([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ResponseText();

        /// <summary>
        /// The expiry crosses as text, not as a date type, so its format is whatever the COM object
        /// supplies.
        /// </summary>
        [DispId(1745027090)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PasswordExpiry([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027090)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PasswordExpiry();

        /// <summary>
        /// The correlation value is an opaque string and is compared as text.
        /// </summary>
        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CorrelationUID([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CorrelationUID();

        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PendingNumber([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PendingNumber();

        /// <summary>
        /// The reply flag is a string, not a bool, so callers test its content.
        /// </summary>
        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_ReplyFlag([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ReplyFlag();

        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_OpenToBuy([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_OpenToBuy();

        /// <summary>
        /// The per-card-type count and amount pairs from here to the end of the accessors are each
        /// independent strings. They are not summed into TotalCount or TotalBalance by this
        /// wrapper.
        /// </summary>
        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AmexCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AmexCount();

        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_AMEXAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_AMEXAmount();

        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TotalBalance([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TotalBalance();

        /// <summary>
        /// TotalCount is stored rather than computed, so it need not equal the sum of the per-type
        /// counts beside it.
        /// </summary>
        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_TotalCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TotalCount();

        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_VisaCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_VisaCount();

        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_VisaAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_VisaAmount();

        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_MCCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MCCount();

        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_MCAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MCAmount();

        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_DiscCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DiscCount();

        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_DiscAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DiscAmount();

        [DispId(1745027075)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PLCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027075)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PLCount();

        [DispId(1745027074)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_PLAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027074)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_PLAmount();

        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_JCBCount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_JCBCount();

        [DispId(1745027072)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_JCBAmount([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027072)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_JCBAmount();

        /// <summary>
        /// Load returns a RespErrType status; a failing HRESULT is thrown instead. szFileName is an
        /// object marshaled as a VARIANT. When omitted, C# passes Type.Missing, which COM sees as a
        /// missing argument. The record number defaults to 1 and validation to false, so Load()
        /// sends Missing, 1, false. The bools use COM interop's default VARIANT_BOOL form, true as
        /// -1. The record number is a short, which caps it at 32767. All three are ref, so the COM
        /// object may change them.
        /// </summary>
        [DispId(1610809494)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern RespErrType Load([MarshalAs(UnmanagedType.Struct)][Optional][In][Out] ref object szFileName, [Optional][In][Out][DefaultParameterValue((short)1)] ref short intRecNum, [Optional][In][Out][DefaultParameterValue(false)] ref bool blnValidate);

        /// <summary>
        /// Unlike Load, both arguments are required and typed: the file name is a BSTR string, not
        /// a VARIANT, and the record number has no default. Both are in-out, so the caller's record
        /// number may hold a different value after the call.
        /// </summary>
        [DispId(1610809495)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern RespErrType LoadOut([In][Out][MarshalAs(UnmanagedType.BStr)] ref string szFileName, [In][Out] ref short intRecNum);

        /// <summary>
        /// LoadXML takes only a file name, with no record number. Like the other load methods, it
        /// reports its outcome through RespErrType.
        /// </summary>
        [DispId(1610809496)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern RespErrType LoadXML([In][Out][MarshalAs(UnmanagedType.BStr)] ref string szFileName);

        /// <summary>
        /// Only eType is required. An omitted prefix or path goes as Type.Missing. An omitted
        /// intRecNum is 1, blnAppend and blnLastRec are false, and BatchNum, which has no declared
        /// default, is 0. So WriteFile(ref t) sends t, Missing, Missing, 1, false, 0, false. Named
        /// arguments can set one flag alone, for example blnLastRec: true, without spelling out the
        /// rest.
        /// </summary>
        [DispId(1610809497)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern RespErrType WriteFile([In][Out] ref RespFileType eType, [MarshalAs(UnmanagedType.Struct)][Optional][In][Out] ref object szNewPrefix, [MarshalAs(UnmanagedType.Struct)][Optional][In][Out] ref object szNewPath, [Optional][In][Out][DefaultParameterValue((short)1)] ref short intRecNum, [Optional][In][Out][DefaultParameterValue(false)] ref bool blnAppend, [Optional][In][Out] ref short BatchNum, [Optional][In][Out][DefaultParameterValue(false)] ref bool blnLastRec);

        /// <summary>
        /// CleanString returns the processed text, and szStringIn may also be rewritten through its
        /// ref. An omitted szReplaceList has no declared default, so C# passes null. blnCompact and
        /// blnTrim default to true and blnRmvNP to false. A call with only the input string
        /// therefore sends it, null, true, true, false.
        /// </summary>
        [DispId(1610809498)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string CleanString([In][Out][MarshalAs(UnmanagedType.BStr)] ref string szStringIn, [Optional][In][Out][MarshalAs(UnmanagedType.BStr)] ref string szReplaceList, [Optional][In][Out][DefaultParameterValue(true)] ref bool blnCompact, [Optional][In][Out][DefaultParameterValue(true)] ref bool blnTrim, [Optional][In][Out][DefaultParameterValue(false)] ref bool blnRmvNP);

        /// <summary>
        /// Clear takes no arguments and returns nothing, so whatever it resets can be seen only by
        /// reading fields back through the getters afterwards.
        /// </summary>
        [DispId(1610809499)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Clear();

        /// <summary>
        /// ClearErr is a separate call from Clear; calling one does not call the other from this
        /// wrapper.
        /// </summary>
        [DispId(1610809503)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ClearErr();

        /// <summary>
        /// LoadXMLTCPIP takes a single string by ref and returns a RespErrType like the other load
        /// methods, so the caller checks the returned value as well as handling a thrown COM
        /// exception.
        /// </summary>
        [DispId(1610809505)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern RespErrType LoadXMLTCPIP([In][Out][MarshalAs(UnmanagedType.BStr)] ref string strXML);
    }
}
