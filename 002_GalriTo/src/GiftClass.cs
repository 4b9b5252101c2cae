/*
 * Declares a managed wrapper for a COM class. Creating a GiftClass makes the runtime activate the
 * COM object registered under the Guid below. Every member is an extern InternalCall stub that the
 * runtime forwards to that object, so no logic in this class runs in managed code. The
 * parameterless getters and Verify checks take no input, so they can only report or test values
 * held inside the COM object. Those values are shared by all calls made on the same instance.
 * Results cross the boundary as BSTR strings, VARIANT objects, VARIANT_BOOL booleans, one int and
 * one short. The add_/remove_ pairs at the end attach and detach handlers for the object's events.
 */
namespace GalriTo
{
    /// <summary>
    /// ComImport tells the runtime to supply every member body. Calling the constructor activates
    /// the COM class whose CLSID is the Guid on the next line, and it throws a COMException if that
    /// class is not registered on the machine. The C# compiler also requires every member of such a
    /// class to be extern or abstract, so any member added here must follow the same extern
    /// InternalCall pattern.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("53A9AFDE-A49B-45CF-9EA9-FD31D00DE1A0")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfaces("GalriTo.__Gift\0\0")]
    public class GiftClass : _Gift, global::GalriTo.Gift, global::GalriTo.__Gift_Event
    {
        /// <summary>
        /// The dispatch IDs start here at 1610809397 and rise by one per member, for example
        /// GetAuth at 1610809398. Late-bound callers look members up by these exact numbers, so
        /// each DispId must match the COM type library. The BStr return attribute makes the
        /// marshaler copy the returned BSTR into a managed string and free the native one.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809397)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTroutD();
        /// <summary>
        /// Same shape as the member above: it takes no arguments and copies a BSTR result into a
        /// managed string, with a DispId one past the previous one.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809398)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAuth();
        /// <summary>
        /// The code comes back as a string, so checks against expected codes are string
        /// comparisons. Leading zeros or spaces in the returned text make two values differ even
        /// when they match as numbers.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809399)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetRespCode();
        /// <summary>
        /// This bool result has no MarshalAs attribute, so the default COM interop rule applies and
        /// the value crosses the boundary as a VARIANT_BOOL.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809400)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool GetCaptured();
        /// <summary>
        /// Counts arrive as strings, not integers. A caller that needs arithmetic must parse them
        /// and handle an empty or non-numeric result itself, because nothing in this class converts
        /// or validates the text.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809401)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPointsCount();
        /// <summary>
        /// Amounts also come back as text whose format is set on the COM side. Parsing with a fixed
        /// culture keeps a value such as 12.50 from being read as 1250 on a thread whose culture
        /// uses a comma as the decimal separator.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809402)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPointsTotalAmount();
        /// <summary>
        /// Starts one of many count and total-amount pairs on consecutive DispIds, here 1610809403
        /// and 1610809404. Each getter is a separate call into the COM object, so reading a pair
        /// costs two crossings.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809403)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetSaleCount();
        /// <summary>
        /// Total for the count above, returned as text like every amount in this run of getters.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809404)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetSaleTotalAmount();
        /// <summary>
        /// Parameterless BSTR getter, with its name kept exactly as the COM type library declares
        /// it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809405)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTIM();
        /// <summary>
        /// Count half of the next pair, returned as a string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809406)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTipCount();
        /// <summary>
        /// Amount half of the pair above, also a string that callers parse themselves.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809407)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTipTotalAmount();
        /// <summary>
        /// The date and time come back as text rather than a DateTime. Any conversion to a date is
        /// the caller's job and depends on the format the COM object produces.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809408)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTransDateTime();
        /// <summary>
        /// Parameterless BSTR getter at DispId 1610809409.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809409)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetUpdateData();
        /// <summary>
        /// This single value sits before the void count and total in DispId order. Members here
        /// follow the dispatch IDs, not any grouping by meaning.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809410)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetVoidBalance();
        /// <summary>
        /// Count for the void pair, as a string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809411)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetVoidCount();
        /// <summary>
        /// Total for the void pair, as a string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809412)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetVoidTotalAmount();
        /// <summary>
        /// Count half of the activation pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809413)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetActivationCount();
        /// <summary>
        /// Amount half of the activation pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809414)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetActivationTotalAmount();
        /// <summary>
        /// Count half of the add-points pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809415)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAddPointsCount();
        /// <summary>
        /// Amount half of the add-points pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809416)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAddPointsTotalAmount();
        /// <summary>
        /// Count half of the add-value pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809417)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAddValueCount();
        /// <summary>
        /// Amount half of the add-value pair, at DispId 1610809418.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809418)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAddValueTotalAmount();
        /// <summary>
        /// A single amount with no count partner, returned as text.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809419)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAmountDue();
        /// <summary>
        /// Another standalone amount, returned as a BSTR string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809420)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAuthAmount();
        /// <summary>
        /// Count half of the balance-transfer pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809421)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetBalanceTransferCount();
        /// <summary>
        /// Amount half of the balance-transfer pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809422)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetBalanceTransferTotalAmount();
        /// <summary>
        /// Standalone amount returned as a string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809423)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetCashBack();
        /// <summary>
        /// Count half of the credit pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809424)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetCreditCount();
        /// <summary>
        /// Amount half of the credit pair, at DispId 1610809425.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809425)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetCreditTotalAmount();
        /// <summary>
        /// Returned as text; no date or numeric type is involved on the managed side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809426)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetExp();
        /// <summary>
        /// Returned as a string, so any leading zeros in the value survive, whereas a numeric type
        /// would drop them.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809427)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetRefNumber();
        /// <summary>
        /// Parameterless BSTR getter at DispId 1610809428.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809428)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetResult();
        /// <summary>
        /// Parameterless BSTR getter, with its name kept as declared.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809429)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetRet();
        /// <summary>
        /// Parameterless BSTR getter, with its name kept as declared.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809430)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTI();
        /// <summary>
        /// Parameterless BSTR getter at DispId 1610809431.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809431)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTicket();
        /// <summary>
        /// Returned as a string, like the reference number above.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809432)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetTransNum();
        /// <summary>
        /// The issuer comes back as a string. ValidIssuer further down takes an issuer string by
        /// reference, so a value read here can be held in a variable and passed to it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809433)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGiftCardIssuer();
        /// <summary>
        /// Parameterless getter whose BSTR result is copied into a managed string.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809434)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGiftPin();
        /// <summary>
        /// Free-form text returned as a BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809435)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetMiscMessage();
        /// <summary>
        /// Balance of points returned as text rather than a number.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809436)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPointsBalance();
        /// <summary>
        /// Count half of the pre-authorisation pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809437)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPreAuthCount();
        /// <summary>
        /// Amount half of the pre-authorisation pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809438)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPreAuthAmount();
        /// <summary>
        /// Count half of the post-authorisation pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809439)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPostAuthCount();
        /// <summary>
        /// Amount half of the post-authorisation pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809440)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetPostAuthAmount();
        /// <summary>
        /// Count half of the issuance pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809441)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetIssuanceCount();
        /// <summary>
        /// Amount half of the issuance pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809442)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetIssuanceTotalAmount();
        /// <summary>
        /// Count half of the deactivate pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809443)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDeactivateCount();
        /// <summary>
        /// Amount half of the deactivate pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809444)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDeactivateTotalAmount();
        /// <summary>
        /// Count half of the balance-merge pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809445)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetBalanceMergeCount();
        /// <summary>
        /// Amount half of the balance-merge pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809446)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetBalanceMergeTotalAmount();
        /// <summary>
        /// Count half of the balance-adjust pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809447)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetBalanceAdjustCount();
        /// <summary>
        /// Amount half of the balance-adjust pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809448)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetBalanceAdjustTotalAmount();
        /// <summary>
        /// Count half of the lost-or-stolen pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809449)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetReportLostStolenCount();
        /// <summary>
        /// Amount half of the lost-or-stolen pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809450)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetReportLostStolenTotalAmount();
        /// <summary>
        /// Count half of the cashout pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809451)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetCashoutCount();
        /// <summary>
        /// Amount half of the cashout pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809452)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetCashoutTotalAmount();
        /// <summary>
        /// Count half of the last count and amount pair.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809453)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetReactivateCount();
        /// <summary>
        /// Closes the run of string count and amount getters, at DispId 1610809454.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809454)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetReactivateTotalAmount();
        /// <summary>
        /// From here some getters return object. UnmanagedType.Struct marshals a VARIANT, so the
        /// managed type depends on the VARIANT's type tag set on the COM side. Callers should check
        /// or convert the result rather than cast it without testing.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809455)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object GetTerminationstatus();
        /// <summary>
        /// Unlike the string amount getters above, this amount comes back through a VARIANT. It can
        /// arrive as a number, a string, or null when the VARIANT is empty.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809456)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object GetTransamount();
        /// <summary>
        /// VARIANT result mapped to object, so its managed type is only known at run time.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809457)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object GetPaymentmedia();
        /// <summary>
        /// The text comes back in a VARIANT rather than a BSTR, so the result is typed object and
        /// needs a cast or ToString before string use.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809458)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object GetResponseText();
        /// <summary>
        /// Takes no argument, so the check can only test a value already held by the COM object.
        /// The bool crosses as a VARIANT_BOOL.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809459)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyMerchantNumber();
        /// <summary>
        /// Another parameterless check against the object's own state, returned as a bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809460)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyProcessor();
        /// <summary>
        /// FileType is optional, by reference and in/out, and defaults to TTYPE_INP when a
        /// COM-aware caller omits it. Because it is ref, the COM side may overwrite it, and the
        /// caller's variable holds whatever was written back after the call. The object result is a
        /// VARIANT whose content the COM object decides.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809461)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object Send(
            [global::System.Runtime.InteropServices.Optional][global::System.Runtime.InteropServices.DefaultParameterValue(global::GalriTo.FileType.TTYPE_INP)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref global::GalriTo.FileType FileType);
        /// <summary>
        /// Its DispId, 1610809463, follows Send's 1610809461, so the numbering is not contiguous
        /// here. Callers bind by these exact values, so none may be renumbered to close the gap.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809463)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object Cancel();
        /// <summary>
        /// Returns a VARIANT like Send and Cancel. What it deletes is decided inside the COM
        /// object, not in managed code.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809464)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object DeleteUserFiles();
        /// <summary>
        /// CardNumber is optional and passed by reference as a BSTR. The COM object receives the
        /// caller's string and may write a different string back into the same variable.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809465)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGiftCardType(
            [global::System.Runtime.InteropServices.Optional][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CardNumber);
        /// <summary>
        /// Returns a 32-bit int directly, the only int result in the class. GetErrorDesc at the
        /// next DispId returns the matching text.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809466)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetErrorCode();
        /// <summary>
        /// Parameterless BSTR getter at DispId 1610809467.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809467)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetErrorDesc();
        /// <summary>
        /// Data is required, not optional, and passed by reference, so it can be replaced on
        /// return. The result is a 16-bit short, the narrowest numeric return in the class.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809468)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern short GetParseData(
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string Data);
        /// <summary>
        /// Parameterless BSTR getter; GetXMLRequest near the end has the same shape.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809469)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetXMLResponse();
        /// <summary>
        /// VerifyAmount and VerifyAmount2 take no parameters and sit on separate DispIds,
        /// 1610809470 and 1610809471. Dispatch tells them apart by ID and name, so they are
        /// distinct members, not overloads.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809470)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyAmount();
        /// <summary>
        /// Second parameterless amount check, returned as a VARIANT_BOOL.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809471)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyAmount2();
        /// <summary>
        /// Uses the same optional by-reference CardNumber pattern as GetGiftCardType. A caller
        /// passing a variable should expect it may hold a changed value after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809472)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyGiftCard(
            [global::System.Runtime.InteropServices.Optional][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CardNumber);
        /// <summary>
        /// Also takes CardNumber by reference as an optional BSTR, and returns only a bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809473)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ValidCardLength(
            [global::System.Runtime.InteropServices.Optional][global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CardNumber);
        /// <summary>
        /// A bool with no arguments, answered entirely on the COM side.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809474)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool PccSysExists();
        /// <summary>
        /// The only non-event member returning void, so there is no result to check. A failing
        /// HRESULT surfaces as a COMException instead.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809475)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        /// <summary>
        /// Its DispId jumps from Clear's 1610809475 to 1610809482. As with Cancel, the exact values
        /// must be kept for late-bound callers.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809482)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool Abort();
        /// <summary>
        /// Parameterless check returned as a bool.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809483)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ValidDate();
        /// <summary>
        /// Parameterless check returned as a bool, at DispId 1610809484.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809484)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyExpDate();
        /// <summary>
        /// The balance comes back as text, like the other amounts, so callers parse it themselves.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809485)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGiftCardBalance();
        /// <summary>
        /// CardIssuer is required and by reference. The variable passed in may hold a different
        /// string after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809486)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool ValidIssuer(
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CardIssuer);
        /// <summary>
        /// DispId 1610809490 follows ValidIssuer's 1610809486, another jump in the numbering that
        /// must be kept.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809490)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetXMLRequest();
        /// <summary>
        /// All four strings are required, positional and by reference, in the order name, location,
        /// issued-by, serial number. Swapping two still compiles because all are strings, so the
        /// order has to be checked by eye. Each crosses as a BSTR and may be rewritten on return.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1610809491)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object SetSSLCertificate(
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CertificateName,
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CertificateLocation,
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CertificateIssuedBy,
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)][global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref string CertificateSerialNumber);
        /// <summary>
        /// The add_/remove_ pairs of __Gift_Event. Like the members
        /// above, none has a managed body.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_Resize(__Gift_ResizeEventHandler handler);
        /// <summary>
        /// Detaching needs the same delegate instance, or an equal one, that was given to
        /// add_Resize. Otherwise the handler stays attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_Resize(__Gift_ResizeEventHandler handler);
        /// <summary>
        /// Unlike the methods above, these accessors carry no DispId attribute. Click handlers
        /// attach through this add_ method and detach through the remove_ below.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(__Gift_ClickEventHandler handler);
        /// <summary>
        /// Pairs with add_Click; pass the delegate that was attached.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(__Gift_ClickEventHandler handler);
        /// <summary>
        /// Attaches a double-click handler of the declared delegate type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_DblClick(__Gift_DblClickEventHandler handler);
        /// <summary>
        /// Detaches a handler given to add_DblClick.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_DblClick(__Gift_DblClickEventHandler handler);
        /// <summary>
        /// Attaches a KeyDown handler. Each key event has its own delegate type, so handlers cannot
        /// be shared across them without adapting.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyDown(__Gift_KeyDownEventHandler handler);
        /// <summary>
        /// Detaches a handler given to add_KeyDown.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyDown(__Gift_KeyDownEventHandler handler);
        /// <summary>
        /// Attaches a KeyPress handler of its own delegate type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyPress(__Gift_KeyPressEventHandler handler);
        /// <summary>
        /// Detaches a handler given to add_KeyPress.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyPress(__Gift_KeyPressEventHandler handler);
        /// <summary>
        /// Attaches a KeyUp handler.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyUp(__Gift_KeyUpEventHandler handler);
        /// <summary>
        /// Detaches a handler given to add_KeyUp.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyUp(__Gift_KeyUpEventHandler handler);
        /// <summary>
        /// Attaches a MouseDown handler of its own delegate type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseDown(__Gift_MouseDownEventHandler handler);
        /// <summary>
        /// Detaches a handler given to add_MouseDown.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseDown(__Gift_MouseDownEventHandler handler);
        /// <summary>
        /// Attaches a MouseMove handler.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseMove(__Gift_MouseMoveEventHandler handler);
        /// <summary>
        /// Detaches a handler given to add_MouseMove.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseMove(__Gift_MouseMoveEventHandler handler);
        /// <summary>
        /// Attaches a MouseUp handler, the last event accessor pair.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseUp(__Gift_MouseUpEventHandler handler);
        /// <summary>
        /// Detaches a handler given to add_MouseUp. A handler left attached stays referenced for as
        /// long as the subscription lasts.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseUp(__Gift_MouseUpEventHandler handler);
    }
}
