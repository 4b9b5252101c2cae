/*
 * Declares a dual COM interface through which managed code reads and replaces the values held by
 * an external response object and calls its routines that take file names, record numbers and
 * flags. Most values are exposed as a get_ and set_ method pair that shares one DispId and carries
 * a BSTR; two pairs carry the RespFileType enum instead. No managed code implements the interface:
 * the runtime wraps a COM object and routes each call either through that object's vtable, in
 * declaration order, or through IDispatch by DispId. Because of this, both the order of members
 * and every DispId value must stay exactly as written. Each setter takes its argument by ref with
 * In and Out, so the callee can write back into the caller's variable.
 */
namespace GalriTo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// TypeLibType 4304 is 0x10D0, the sum of 0x1000, 0x80, 0x40 and 0x10, which in
    /// TypeLibTypeFlags are FDispatchable, FNonExtensible, FDual and FHidden. ComImport with this
    /// Guid makes a cast to the interface perform a QueryInterface for that id on the wrapped COM
    /// object. With no InterfaceType attribute the runtime treats the interface as dual, so the
    /// IUnknown and IDispatch slots come first and each method declared below takes the next vtable
    /// slot in turn.
    /// </summary>
    [TypeLibType(((short)(4304)))]
    [Guid("6C5908FF-27F3-49E6-8D3B-C59E6A29EEEE")]
    [ComImport()]
    public interface _PccResponse
    {
        /// <summary>
        /// Getter and setter share DispId 1745027221 (0x68030095). This is how COM models one
        /// property: an IDispatch caller chooses between the two by the property-get or
        /// property-put flag, not by a separate id. A null BSTR coming back becomes a null managed
        /// string, so callers should handle both null and empty.
        /// </summary>
        [DispId(1745027221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_RecordCount();

        /// <summary>
        /// The ref string marked In and Out must be an assignable variable, not a literal or a
        /// property. Whatever BSTR the COM side leaves in that parameter is marshalled back into
        /// the caller's variable after the call.
        /// </summary>
        [DispId(1745027221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_RecordCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// From this pair on, the setter is declared before its getter. Only vtable numbering
        /// depends on this order: swapping the two methods would send early-bound calls to the
        /// other accessor.
        /// </summary>
        [DispId(1745027220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BatchNumber([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// DispId 1745027220 is one below RecordCount's 1745027221. Late-bound callers find this
        /// accessor by that number alone, so changing it breaks the match with the object.
        /// </summary>
        [DispId(1745027220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_BatchNumber();

        /// <summary>
        /// The date travels as a plain string, and nothing in this declaration enforces a format.
        /// Any conversion to DateTime therefore happens in the caller.
        /// </summary>
        [DispId(1745027219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AuthDate([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// A failing HRESULT from this or any other method here is raised as a managed exception
        /// rather than returned. None of these methods is marked PreserveSig, so the runtime
        /// performs that conversion.
        /// </summary>
        [DispId(1745027219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AuthDate();

        /// <summary>
        /// Amounts cross as strings as well, so parsing them with the current culture can read
        /// decimal separators differently on different machines.
        /// </summary>
        [DispId(1745027218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CashBack([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Read back through DispId 1745027218, the same id that set_CashBack writes through.
        /// </summary>
        [DispId(1745027218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CashBack();

        /// <summary>
        /// Passing a null string marshals as a null BSTR rather than an empty one, so the COM side
        /// may treat null and "" differently.
        /// </summary>
        [DispId(1745027217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AmountDue([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Like the other getters here, the [return: MarshalAs(UnmanagedType.BStr)] lets the
        /// marshaler turn the returned BSTR into a managed string.
        /// </summary>
        [DispId(1745027217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AmountDue();

        /// <summary>
        /// Shares DispId 1745027216 with get_AuthAmount; the id drops by one per pair through this
        /// block.
        /// </summary>
        [DispId(1745027216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AuthAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Returns the value the last set_AuthAmount call, or the object itself, left there. This
        /// interface adds no caching of its own.
        /// </summary>
        [DispId(1745027216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AuthAmount();

        /// <summary>
        /// The TransTime pair uses DispId 1745027215. Like the date above, its value is an
        /// unformatted string.
        /// </summary>
        [DispId(1745027215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TransTime([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Read through the same DispId 1745027215 that the setter above uses.
        /// </summary>
        [DispId(1745027215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TransTime();

        /// <summary>
        /// The setter on DispId 1745027214 follows the set-then-get slot order used throughout this
        /// block.
        /// </summary>
        [DispId(1745027214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TotTransTime([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Keeping the getter directly after its setter preserves the vtable position that
        /// early-bound calls rely on.
        /// </summary>
        [DispId(1745027214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TotTransTime();

        /// <summary>
        /// Sizes come back as strings like every other value here, so numeric comparisons need a
        /// parse first. For example, "9" &gt; "10" as text but not as numbers.
        /// </summary>
        [DispId(1745027213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ConfigSize([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Paired with set_ConfigSize on DispId 1745027213.
        /// </summary>
        [DispId(1745027213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ConfigSize();

        /// <summary>
        /// The CurrSize pair on DispId 1745027212 sits next to ConfigSize. Comparing the two takes
        /// the same string-to-number conversion.
        /// </summary>
        [DispId(1745027212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CurrSize([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The getter's slot is the one right after set_CurrSize, so no member may be inserted
        /// between them without shifting every later slot.
        /// </summary>
        [DispId(1745027212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CurrSize();

        /// <summary>
        /// The AuxRespCode pair uses DispId 1745027211. The code is a string, so any comparison
        /// against expected codes is a string comparison unless the caller converts it.
        /// </summary>
        [DispId(1745027211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AuxRespCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Reads the value through the same DispId as the setter above.
        /// </summary>
        [DispId(1745027211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AuxRespCode();

        /// <summary>
        /// The VoidBalance pair sits on DispId 1745027210. A balance here is text, not a numeric
        /// type.
        /// </summary>
        [DispId(1745027210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_VoidBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Getter for DispId 1745027210. A null or empty result needs handling before parsing.
        /// </summary>
        [DispId(1745027210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_VoidBalance();

        /// <summary>
        /// The lower-case first letter of eCommIndicator is part of the C# name only; calls through
        /// this interface go by slot or DispId 1745027209, not by name.
        /// </summary>
        [DispId(1745027209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_eCommIndicator([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Reads the same DispId 1745027209 value.
        /// </summary>
        [DispId(1745027209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_eCommIndicator();

        /// <summary>
        /// The CardholderId pair on DispId 1745027208. Because the setter's parameter is In and
        /// Out, the caller's variable may hold a different string after the call.
        /// </summary>
        [DispId(1745027208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CardholderId([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Getter for DispId 1745027208.
        /// </summary>
        [DispId(1745027208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CardholderId();

        /// <summary>
        /// AccountDataSrc takes DispId 1745027207, the last id before the one-step sequence jumps
        /// by two.
        /// </summary>
        [DispId(1745027207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AccountDataSrc([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Getter shares DispId 1745027207 with the setter above.
        /// </summary>
        [DispId(1745027207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AccountDataSrc();

        /// <summary>
        /// No member of this interface uses DispId 1745027206, so this pair's 1745027205 follows
        /// AccountDataSrc's 1745027207 directly. Ids are matched by value, not by position, so a
        /// new member must not take 1745027206 unless the object defines it.
        /// </summary>
        [DispId(1745027205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_GratuityAmntEst([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Getter for DispId 1745027205.
        /// </summary>
        [DispId(1745027205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GratuityAmntEst();

        /// <summary>
        /// The GratuityAmnt pair on DispId 1745027204 sits next to the estimate pair above. Both
        /// are separate strings, with no link between them in this declaration.
        /// </summary>
        [DispId(1745027204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_GratuityAmnt([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Getter for DispId 1745027204.
        /// </summary>
        [DispId(1745027204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GratuityAmnt();

        /// <summary>
        /// The ItemID pair uses DispId 1745027203 and is the last pair before the order switches to
        /// getter first.
        /// </summary>
        [DispId(1745027203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ItemID([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Getter for DispId 1745027203.
        /// </summary>
        [DispId(1745027203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ItemID();

        /// <summary>
        /// From Result through PurchaseCard each getter is declared before its setter. Callers see
        /// no difference, but the vtable slot numbering does. Shares DispId 1745027202
        /// (0x68030082).
        /// </summary>
        [DispId(1745027202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Result();

        /// <summary>
        /// Setter for DispId 1745027202, placed after its getter to keep the slot order.
        /// </summary>
        [DispId(1745027202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Result([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The ResultCode pair on DispId 1745027201 is separate from Result above; both are
        /// strings, and neither is derived from the other by this interface.
        /// </summary>
        [DispId(1745027201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ResultCode();

        /// <summary>
        /// Setter for DispId 1745027201.
        /// </summary>
        [DispId(1745027201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ResultCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The CmrclCardFlag pair uses DispId 1745027200 (0x68030080). Even a flag comes back as a
        /// string, so a caller testing it compares text rather than a bool.
        /// </summary>
        [DispId(1745027200)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CmrclCardFlag();

        /// <summary>
        /// Setter for DispId 1745027200.
        /// </summary>
        [DispId(1745027200)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CmrclCardFlag([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The NetID pair uses DispId 1745027199.
        /// </summary>
        [DispId(1745027199)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_NetID();

        [DispId(1745027199)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_NetID([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The Auth pair on DispId 1745027198 is distinct from the AuthAmount and AuthDate pairs
        /// above, which use 1745027216 and 1745027219.
        /// </summary>
        [DispId(1745027198)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Auth();

        [DispId(1745027198)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Auth([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The Reference pair uses DispId 1745027197.
        /// </summary>
        [DispId(1745027197)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Reference();

        [DispId(1745027197)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Reference([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The ADDRESVER name is kept as it stands; the call binds to DispId 1745027196 or its
        /// slot, not to the spelling.
        /// </summary>
        [DispId(1745027196)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ADDRESVER();

        [DispId(1745027196)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ADDRESVER([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The TDate pair on DispId 1745027195 is separate from AuthDate and TransDateTime, each
        /// with its own id.
        /// </summary>
        [DispId(1745027195)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TDate();

        [DispId(1745027195)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TDate([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The Ticket pair uses DispId 1745027194.
        /// </summary>
        [DispId(1745027194)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Ticket();

        [DispId(1745027194)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Ticket([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The TransNum pair uses DispId 1745027193.
        /// </summary>
        [DispId(1745027193)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TransNum();

        [DispId(1745027193)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TransNum([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The TItem pair uses DispId 1745027192.
        /// </summary>
        [DispId(1745027192)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TItem();

        [DispId(1745027192)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TItem([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The TBATCH pair uses DispId 1745027191, separate from the BatchNumber pair on
        /// 1745027220.
        /// </summary>
        [DispId(1745027191)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TBATCH();

        [DispId(1745027191)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TBATCH([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The TI pair on DispId 1745027190 has the same BSTR getter and ref setter shape as its
        /// neighbours.
        /// </summary>
        [DispId(1745027190)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TI();

        [DispId(1745027190)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TI([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The TICODE pair uses DispId 1745027189.
        /// </summary>
        [DispId(1745027189)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TICODE();

        [DispId(1745027189)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TICODE([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The IND pair uses DispId 1745027188.
        /// </summary>
        [DispId(1745027188)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_IND();

        [DispId(1745027188)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_IND([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The MSI pair uses DispId 1745027187.
        /// </summary>
        [DispId(1745027187)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MSI();

        [DispId(1745027187)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_MSI([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The Ret pair uses DispId 1745027186 and is independent of ReturnCode on 1745027135.
        /// </summary>
        [DispId(1745027186)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Ret();

        [DispId(1745027186)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Ret([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The PEM pair uses DispId 1745027185.
        /// </summary>
        [DispId(1745027185)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PEM();

        [DispId(1745027185)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PEM([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The TIM pair uses DispId 1745027184, separate from TransTime on 1745027215.
        /// </summary>
        [DispId(1745027184)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TIM();

        [DispId(1745027184)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TIM([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The ACI pair uses DispId 1745027183.
        /// </summary>
        [DispId(1745027183)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ACI();

        [DispId(1745027183)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ACI([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The RespCode pair on DispId 1745027182 is separate from AuxRespCode on 1745027211.
        /// </summary>
        [DispId(1745027182)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_RespCode();

        [DispId(1745027182)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_RespCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The RRec pair uses DispId 1745027181.
        /// </summary>
        [DispId(1745027181)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_RRec();

        [DispId(1745027181)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_RRec([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The CCType pair uses DispId 1745027180.
        /// </summary>
        [DispId(1745027180)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CCType();

        [DispId(1745027180)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CCType([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// The CVV2Response pair uses DispId 1745027179.
        /// </summary>
        [DispId(1745027179)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CVV2Response();

        [DispId(1745027179)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CVV2Response([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// PurchaseCard on DispId 1745027178 is the last getter-first pair; the next pair returns
        /// to setter first.
        /// </summary>
        [DispId(1745027178)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PurchaseCard();

        [DispId(1745027178)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PurchaseCard([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// RespType is typed as the RespFileType enum, so it needs no MarshalAs and crosses by ref
        /// as the enum's underlying integer. Setter-first order resumes here. The pair uses DispId
        /// 1745027177.
        /// </summary>
        [DispId(1745027177)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_RespType([In, Out] ref RespFileType p0);

        /// <summary>
        /// Returns RespFileType directly. An integer that matches no named member still comes back
        /// as that raw enum value.
        /// </summary>
        [DispId(1745027177)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RespFileType get_RespType();

        /// <summary>
        /// No member uses DispId 1745027176, so FileName's 1745027175 sits two below RespType's
        /// 1745027177. The name string is passed to and from the object unchanged by this
        /// declaration.
        /// </summary>
        [DispId(1745027175)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_FileName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// Getter for DispId 1745027175.
        /// </summary>
        [DispId(1745027175)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FileName();

        /// <summary>
        /// InpType uses the same RespFileType enum as RespType, on its own DispId 1745027174, so
        /// the two values are set and read independently.
        /// </summary>
        [DispId(1745027174)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_InpType([In, Out] ref RespFileType p0);

        /// <summary>
        /// Getter for DispId 1745027174, returning the enum the same way get_RespType does.
        /// </summary>
        [DispId(1745027174)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RespFileType get_InpType();

        /// <summary>
        /// The XDRFile pair uses DispId 1745027173 and is separate from FileName.
        /// </summary>
        [DispId(1745027173)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_XDRFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027173)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_XDRFile();

        /// <summary>
        /// The TroutD pair uses DispId 1745027172.
        /// </summary>
        [DispId(1745027172)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TroutD([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027172)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TroutD();

        /// <summary>
        /// The UserName pair uses DispId 1745027171.
        /// </summary>
        [DispId(1745027171)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_UserName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027171)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_UserName();

        /// <summary>
        /// The Auth_Src_Code pair uses DispId 1745027170.
        /// </summary>
        [DispId(1745027170)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Auth_Src_Code([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027170)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Auth_Src_Code();

        /// <summary>
        /// From here most totals come as a Count pair followed by an amount pair one DispId lower:
        /// for example, SaleCount on 1745027169 and SaleTotalAmount on 1745027168. Both are
        /// strings.
        /// </summary>
        [DispId(1745027169)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_SaleCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027169)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SaleCount();

        /// <summary>
        /// SaleTotalAmount on DispId 1745027168 completes the sale pair. Adding it to other totals
        /// requires parsing each string first.
        /// </summary>
        [DispId(1745027168)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_SaleTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027168)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SaleTotalAmount();

        /// <summary>
        /// ActivationCount on 1745027167 and ActivationTotalAmount on 1745027166 form the next
        /// pair.
        /// </summary>
        [DispId(1745027167)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ActivationCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027167)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ActivationCount();

        [DispId(1745027166)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ActivationTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027166)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ActivationTotalAmount();

        /// <summary>
        /// CreditCount on 1745027165 and CreditTotalAmount on 1745027164 form the next pair.
        /// </summary>
        [DispId(1745027165)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CreditCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027165)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CreditCount();

        [DispId(1745027164)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CreditTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027164)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CreditTotalAmount();

        /// <summary>
        /// VoidCount on 1745027163 and VoidTotalAmount on 1745027162 are separate from VoidBalance
        /// on 1745027210.
        /// </summary>
        [DispId(1745027163)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_VoidCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027163)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_VoidCount();

        [DispId(1745027162)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_VoidTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027162)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_VoidTotalAmount();

        /// <summary>
        /// AddValueCount on 1745027161 and AddValueTotalAmount on 1745027160 form the next pair.
        /// </summary>
        [DispId(1745027161)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddValueCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027161)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddValueCount();

        [DispId(1745027160)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddValueTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027160)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddValueTotalAmount();

        /// <summary>
        /// TipCount on 1745027159 and TipTotalAmount on 1745027158 are distinct from the
        /// GratuityAmnt pairs.
        /// </summary>
        [DispId(1745027159)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TipCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027159)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TipCount();

        [DispId(1745027158)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TipTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027158)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TipTotalAmount();

        /// <summary>
        /// BalanceTransferCount on 1745027157 and its total on 1745027156 form the next pair.
        /// </summary>
        [DispId(1745027157)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BalanceTransferCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027157)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_BalanceTransferCount();

        [DispId(1745027156)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BalanceTransferTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027156)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_BalanceTransferTotalAmount();

        /// <summary>
        /// PointsCount on 1745027155 and PointsTotalAmount on 1745027154 are separate from
        /// PointsBalance on 1745027121.
        /// </summary>
        [DispId(1745027155)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PointsCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027155)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PointsCount();

        [DispId(1745027154)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PointsTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027154)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PointsTotalAmount();

        /// <summary>
        /// AddPointsCount on 1745027153 and AddPointsTotalAmount on 1745027152 close this run of
        /// count and amount pairs.
        /// </summary>
        [DispId(1745027153)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddPointsCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027153)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddPointsCount();

        [DispId(1745027152)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddPointsTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027152)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddPointsTotalAmount();

        /// <summary>
        /// The MiscMessage pair uses DispId 1745027151. Free text may contain any characters a BSTR
        /// can hold.
        /// </summary>
        [DispId(1745027151)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_MiscMessage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027151)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MiscMessage();

        /// <summary>
        /// TransDateTime on DispId 1745027150 is a third date-like string, separate from TDate and
        /// AuthDate.
        /// </summary>
        [DispId(1745027150)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TransDateTime([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027150)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TransDateTime();

        /// <summary>
        /// The GiftCardBalance pair uses DispId 1745027149.
        /// </summary>
        [DispId(1745027149)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_GiftCardBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027149)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GiftCardBalance();

        /// <summary>
        /// The ImageStatus pair uses DispId 1745027148.
        /// </summary>
        [DispId(1745027148)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ImageStatus([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027148)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ImageStatus();

        /// <summary>
        /// EBTFoodBalance on 1745027147 and EBTCashBalance on 1745027146 are two independent
        /// balance strings.
        /// </summary>
        [DispId(1745027147)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_EBTFoodBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027147)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_EBTFoodBalance();

        [DispId(1745027146)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_EBTCashBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027146)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_EBTCashBalance();

        /// <summary>
        /// The pairs from CustomerFirstName, 1745027145, through ZipCode, 1745027137, each carry
        /// one part of a name or address as its own string; nothing here joins or checks them.
        /// </summary>
        [DispId(1745027145)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CustomerFirstName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027145)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CustomerFirstName();

        /// <summary>
        /// The CustomerMInit pair uses DispId 1745027144.
        /// </summary>
        [DispId(1745027144)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CustomerMInit([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027144)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CustomerMInit();

        /// <summary>
        /// The CustomerLastName pair uses DispId 1745027143.
        /// </summary>
        [DispId(1745027143)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CustomerLastName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027143)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CustomerLastName();

        /// <summary>
        /// CustomerHouseNum on 1745027142 is a string, so leading zeros or letters pass through
        /// unchanged.
        /// </summary>
        [DispId(1745027142)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CustomerHouseNum([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027142)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CustomerHouseNum();

        /// <summary>
        /// The CustomerAddress pair uses DispId 1745027141.
        /// </summary>
        [DispId(1745027141)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CustomerAddress([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027141)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CustomerAddress();

        /// <summary>
        /// The CustomerAppNum pair uses DispId 1745027140.
        /// </summary>
        [DispId(1745027140)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CustomerAppNum([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027140)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CustomerAppNum();

        /// <summary>
        /// The CustomerCity pair uses DispId 1745027139.
        /// </summary>
        [DispId(1745027139)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CustomerCity([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027139)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CustomerCity();

        /// <summary>
        /// The State pair uses DispId 1745027138.
        /// </summary>
        [DispId(1745027138)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_State([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027138)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_State();

        /// <summary>
        /// ZipCode on 1745027137 is a string, so leading zeros survive; parsing it as an integer
        /// would drop them.
        /// </summary>
        [DispId(1745027137)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ZipCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027137)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ZipCode();

        /// <summary>
        /// The AcctNum pair uses DispId 1745027136.
        /// </summary>
        [DispId(1745027136)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AcctNum([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027136)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AcctNum();

        /// <summary>
        /// ReturnCode on 1745027135 is separate from Ret on 1745027186 and from ResultCode on
        /// 1745027201.
        /// </summary>
        [DispId(1745027135)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReturnCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027135)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReturnCode();

        /// <summary>
        /// The CreditLimit pair uses DispId 1745027134.
        /// </summary>
        [DispId(1745027134)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CreditLimit([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027134)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CreditLimit();

        /// <summary>
        /// The Phone_Number pair uses DispId 1745027133; the underscore is part of the C# name
        /// only.
        /// </summary>
        [DispId(1745027133)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Phone_Number([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027133)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Phone_Number();

        /// <summary>
        /// The MaxAuthAmount pair uses DispId 1745027132.
        /// </summary>
        [DispId(1745027132)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_MaxAuthAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027132)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MaxAuthAmount();

        /// <summary>
        /// The RestrictCode pair uses DispId 1745027131.
        /// </summary>
        [DispId(1745027131)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_RestrictCode([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027131)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_RestrictCode();

        /// <summary>
        /// AddText1 through AddText4 take consecutive DispIds 1745027130 down to 1745027127, one
        /// pair each, with no shared storage in this declaration.
        /// </summary>
        [DispId(1745027130)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddText1([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027130)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddText1();

        /// <summary>
        /// The AddText2 pair uses DispId 1745027129.
        /// </summary>
        [DispId(1745027129)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddText2([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027129)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddText2();

        /// <summary>
        /// The AddText3 pair uses DispId 1745027128.
        /// </summary>
        [DispId(1745027128)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddText3([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027128)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddText3();

        /// <summary>
        /// The AddText4 pair uses DispId 1745027127.
        /// </summary>
        [DispId(1745027127)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AddText4([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027127)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AddText4();

        /// <summary>
        /// The GiftPin pair uses DispId 1745027126.
        /// </summary>
        [DispId(1745027126)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_GiftPin([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027126)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_GiftPin();

        /// <summary>
        /// The TransRecord pair uses DispId 1745027125.
        /// </summary>
        [DispId(1745027125)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TransRecord([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027125)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TransRecord();

        /// <summary>
        /// ReturnCheckFee on 1745027124 and ReturnCheckNote on 1745027123 are separate strings.
        /// </summary>
        [DispId(1745027124)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReturnCheckFee([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027124)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReturnCheckFee();

        [DispId(1745027123)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReturnCheckNote([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027123)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReturnCheckNote();

        /// <summary>
        /// The PS2000Data pair uses DispId 1745027122.
        /// </summary>
        [DispId(1745027122)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PS2000Data([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027122)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PS2000Data();

        /// <summary>
        /// The PointsBalance pair uses DispId 1745027121.
        /// </summary>
        [DispId(1745027121)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PointsBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027121)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PointsBalance();

        /// <summary>
        /// PreAuthCount on 1745027120 and PreAuthAmount on 1745027119 follow the count-then-amount
        /// pattern.
        /// </summary>
        [DispId(1745027120)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PreAuthCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027120)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PreAuthCount();

        [DispId(1745027119)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PreAuthAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027119)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PreAuthAmount();

        /// <summary>
        /// PostAuthCount on 1745027118 and PostAuthAmount on 1745027117 follow the same pattern.
        /// </summary>
        [DispId(1745027118)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PostAuthCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027118)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PostAuthCount();

        [DispId(1745027117)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PostAuthAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027117)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PostAuthAmount();

        /// <summary>
        /// IssuanceCount on 1745027116 and IssuanceTotalAmount on 1745027115 form the next pair.
        /// </summary>
        [DispId(1745027116)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_IssuanceCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027116)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_IssuanceCount();

        [DispId(1745027115)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_IssuanceTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027115)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_IssuanceTotalAmount();

        /// <summary>
        /// DeactivateCount on 1745027114 and its total on 1745027113 form the next pair.
        /// </summary>
        [DispId(1745027114)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_DeactivateCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027114)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DeactivateCount();

        [DispId(1745027113)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_DeactivateTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027113)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DeactivateTotalAmount();

        /// <summary>
        /// BalanceMergeCount on 1745027112 and its total on 1745027111 form the next pair.
        /// </summary>
        [DispId(1745027112)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BalanceMergeCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027112)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_BalanceMergeCount();

        [DispId(1745027111)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BalanceMergeTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027111)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_BalanceMergeTotalAmount();

        /// <summary>
        /// BalanceAdjustCount on 1745027110 and its total on 1745027109 form the next pair.
        /// </summary>
        [DispId(1745027110)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BalanceAdjustCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027110)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_BalanceAdjustCount();

        [DispId(1745027109)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BalanceAdjustTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027109)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_BalanceAdjustTotalAmount();

        /// <summary>
        /// ReportLostStolenCount on 1745027108 and its total on 1745027107 form the next pair.
        /// </summary>
        [DispId(1745027108)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReportLostStolenCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027108)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReportLostStolenCount();

        [DispId(1745027107)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReportLostStolenTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027107)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReportLostStolenTotalAmount();

        /// <summary>
        /// CashoutCount on 1745027106 and CashoutTotalAmount on 1745027105 form the next pair.
        /// </summary>
        [DispId(1745027106)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CashoutCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027106)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CashoutCount();

        [DispId(1745027105)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CashoutTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027105)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CashoutTotalAmount();

        /// <summary>
        /// ReactivateCount on 1745027104 and ReactivateTotalAmount on 1745027103 end the
        /// count-and-total pairs before the balance values.
        /// </summary>
        [DispId(1745027104)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReactivateCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027104)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReactivateCount();

        [DispId(1745027103)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReactivateTotalAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027103)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReactivateTotalAmount();

        /// <summary>
        /// CCAvailBalance on 1745027102 and DCAvailBalance on 1745027099 are separate balances,
        /// with TraceNumber and TransactionReferenceNumber between them.
        /// </summary>
        [DispId(1745027102)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CCAvailBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027102)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CCAvailBalance();

        /// <summary>
        /// The TraceNumber pair uses DispId 1745027101.
        /// </summary>
        [DispId(1745027101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TraceNumber([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TraceNumber();

        /// <summary>
        /// The TransactionReferenceNumber pair uses DispId 1745027100 (0x68030064) and is separate
        /// from Reference on 1745027197.
        /// </summary>
        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TransactionReferenceNumber([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TransactionReferenceNumber();

        [DispId(1745027099)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_DCAvailBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027099)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DCAvailBalance();

        /// <summary>
        /// The SurchargeAmount pair uses DispId 1745027098.
        /// </summary>
        [DispId(1745027098)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_SurchargeAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027098)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SurchargeAmount();

        /// <summary>
        /// Receipt on DispId 1745027097 is one BSTR. Multi-line text arrives as a single string
        /// with whatever line breaks the object includes.
        /// </summary>
        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Receipt([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Receipt();

        /// <summary>
        /// The TID pair uses DispId 1745027096.
        /// </summary>
        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TID([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TID();

        /// <summary>
        /// The Processor pair uses DispId 1745027095.
        /// </summary>
        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Processor([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Processor();

        /// <summary>
        /// The TerminationStatus pair uses DispId 1745027094.
        /// </summary>
        [DispId(1745027094)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TerminationStatus([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027094)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TerminationStatus();

        /// <summary>
        /// TransAmount on 1745027093 is separate from AuthAmount on 1745027216 and AmountDue on
        /// 1745027217.
        /// </summary>
        [DispId(1745027093)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TransAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027093)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TransAmount();

        /// <summary>
        /// The PaymentMedia pair uses DispId 1745027092.
        /// </summary>
        [DispId(1745027092)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PaymentMedia([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027092)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PaymentMedia();

        /// <summary>
        /// The ResponseText pair uses DispId 1745027091.
        /// </summary>
        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ResponseText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ResponseText();

        /// <summary>
        /// The PasswordExpiry pair uses DispId 1745027090. Like the other date-like values, it is
        /// an unformatted string.
        /// </summary>
        [DispId(1745027090)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PasswordExpiry([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027090)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PasswordExpiry();

        /// <summary>
        /// The CorrelationUID pair uses DispId 1745027089.
        /// </summary>
        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_CorrelationUID([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CorrelationUID();

        /// <summary>
        /// The PendingNumber pair uses DispId 1745027088.
        /// </summary>
        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PendingNumber([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PendingNumber();

        /// <summary>
        /// ReplyFlag on 1745027087 is a string, like CmrclCardFlag.
        /// </summary>
        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_ReplyFlag([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ReplyFlag();

        /// <summary>
        /// The OpenToBuy pair uses DispId 1745027086.
        /// </summary>
        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_OpenToBuy([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_OpenToBuy();

        /// <summary>
        /// AmexCount and AMEXAmount differ in case, but calls bind by slot or by DispId 1745027085
        /// and 1745027084, so the spelling does not change the target.
        /// </summary>
        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AmexCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AmexCount();

        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_AMEXAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AMEXAmount();

        /// <summary>
        /// TotalBalance on 1745027083 and TotalCount on 1745027082 come before the per-brand pairs.
        /// Nothing in this interface ties them to the sums of those pairs.
        /// </summary>
        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TotalBalance([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TotalBalance();

        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_TotalCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_TotalCount();

        /// <summary>
        /// VisaCount on 1745027081 and VisaAmount on 1745027080 start the per-brand
        /// count-then-amount pairs.
        /// </summary>
        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_VisaCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_VisaCount();

        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_VisaAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_VisaAmount();

        /// <summary>
        /// MCCount on 1745027079 and MCAmount on 1745027078 form the next brand pair.
        /// </summary>
        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_MCCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MCCount();

        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_MCAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MCAmount();

        /// <summary>
        /// DiscCount on 1745027077 and DiscAmount on 1745027076 form the next brand pair.
        /// </summary>
        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_DiscCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DiscCount();

        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_DiscAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DiscAmount();

        /// <summary>
        /// PLCount on 1745027075 and PLAmount on 1745027074 form the next brand pair.
        /// </summary>
        [DispId(1745027075)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PLCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027075)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PLCount();

        [DispId(1745027074)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_PLAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027074)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PLAmount();

        /// <summary>
        /// JCBCount on 1745027073 and JCBAmount below form the last brand pair.
        /// </summary>
        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_JCBCount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_JCBCount();

        /// <summary>
        /// JCBAmount holds the lowest property DispId here, 1745027072, which is 0x68030000. The
        /// property ids therefore run from 0x68030095 down to 0x68030000.
        /// </summary>
        [DispId(1745027072)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_JCBAmount([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);

        /// <summary>
        /// This is the last accessor before the methods, whose DispIds start at 1610809494
        /// (0x60030096). Inserting any member above would shift the vtable slot of every later
        /// method, so early-bound calls would reach the wrong entries.
        /// </summary>
        [DispId(1745027072)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_JCBAmount();

        /// <summary>
        /// Load Method for PccResponse.Load (_PccResponse)
        /// </summary>
        [DispId(1610809494)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RespErrType Load([In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object szFileName, [In, Out, Optional, DefaultParameterValue((short)1)] ref short intRecNum, [In, Out, Optional, DefaultParameterValue(false)] ref bool blnValidate);

        /// <summary>
        /// LoadOut Method for PccResponse.LoadOut (_PccResponse)
        /// </summary>
        [DispId(1610809495)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RespErrType LoadOut([In, Out, MarshalAs(UnmanagedType.BStr)] ref string szFileName, [In, Out] ref short intRecNum);

        /// <summary>
        /// LoadXML Method for PccResponse.LoadXML (_PccResponse)
        /// </summary>
        [DispId(1610809496)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RespErrType LoadXML([In, Out, MarshalAs(UnmanagedType.BStr)] ref string szFileName);

        /// <summary>
        /// WriteFile Method for PccResponse.WriteFile (_PccResponse)
        /// </summary>
        [DispId(1610809497)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RespErrType WriteFile([In, Out] ref RespFileType eType, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object szNewPrefix, [In, Out, Optional, MarshalAs(UnmanagedType.Struct)] ref object szNewPath, [In, Out, Optional, DefaultParameterValue((short)1)] ref short intRecNum, [In, Out, Optional, DefaultParameterValue(false)] ref bool blnAppend, [In, Out, Optional] ref short BatchNum, [In, Out, Optional, DefaultParameterValue(false)] ref bool blnLastRec);

        /// <summary>
        /// CleanString Method for PccResponse.CleanString (_PccResponse)
        /// </summary>
        [DispId(1610809498)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string CleanString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string szStringIn, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string szReplaceList, [In, Out, Optional, DefaultParameterValue(true)] ref bool blnCompact, [In, Out, Optional, DefaultParameterValue(true)] ref bool blnTrim, [In, Out, Optional, DefaultParameterValue(false)] ref bool blnRmvNP);

        /// <summary>
        /// Clear Method for PccResponse.Clear (_PccResponse)
        /// </summary>
        [DispId(1610809499)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();

        /// <summary>
        /// ClearErr Method for PccResponse.ClearErr (_PccResponse)
        /// </summary>
        [DispId(1610809503)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ClearErr();

        /// <summary>
        /// LoadXMLTCPIP Method for PccResponse.LoadXMLTCPIP (_PccResponse)
        /// </summary>
        [DispId(1610809505)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        RespErrType LoadXMLTCPIP([In, Out, MarshalAs(UnmanagedType.BStr)] ref string strXML);
    }
}
