/*
 * Declares a managed proxy for a second creatable COM class, built the same way as CheckClass.
 * Every member is an extern InternalCall, so each call runs inside the COM object, which holds all
 * state between calls. Results arrive as BSTR strings, VARIANTs surfaced as object, VARIANT_BOOL
 * booleans, or a 32-bit int. Send takes a FileType by reference, and handlers registered through
 * the add_ methods receive events raised on the __Debit source interface.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace GalriTo
{
    /// <summary>
    /// new DebitClass() creates the COM object registered under this Guid. No class interface is
    /// generated, so callers bind through _Debit or Debit, and __Debit is the only event source
    /// listed.
    /// </summary>
    [ComImport, Guid("958A8EB8-8AED-4A4C-9277-DCA7834A0808"), ComSourceInterfaces("GalriTo.__Debit\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DebitClass : _Debit, Debit, __Debit_Event
    {
        /// <summary>
        /// The DispId numbers overlap with CheckClass's: 1610809398 is Refresh there but
        /// GetAuthAmount here. That works because each id is resolved against its own object, so
        /// ids must never be copied from one class to the other.
        /// </summary>
        [DispId(1610809387), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetApproved();
        [DispId(1610809388), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTI();
        [DispId(1610809389), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetMSI();
        [DispId(1610809390), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTermFee();
        [DispId(1610809391), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTraceNum();
        [DispId(1610809392), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetAvlBalance();
        [DispId(1610809393), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetCaptured();
        [DispId(1610809394), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTroutD();
        [DispId(1610809395), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTransNum();
        [DispId(1610809396), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetEBTFoodBalance();
        [DispId(1610809397), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetEBTCashBalance();
        /// <summary>
        /// From here on, several getters return VARIANTs as object. The managed type depends on
        /// what the COM object stores in the VARIANT, so check it before casting, and expect null
        /// for an empty VARIANT.
        /// </summary>
        [DispId(1610809398), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetAuthAmount();
        [DispId(1610809399), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetAmountDue();
        [DispId(1610809400), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetDCAvailBalance();
        [DispId(1610809401), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetTraceNumber();
        [DispId(1610809402), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetTransactionReferenceNumber();
        [DispId(1610809403), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetSurchargeAmount();
        [DispId(1610809404), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetTerminationstatus();
        [DispId(1610809405), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetTransamount();
        [DispId(1610809406), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetPaymentmedia();
        [DispId(1610809407), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetResponseText();
        /// <summary>
        /// GetErrorDesc and GetErrorCode appear here in the reverse order from CheckClass and carry
        /// different DispIds, so match these members by name, not by position or id.
        /// </summary>
        [DispId(1610809408), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetErrorDesc();
        [DispId(1610809409), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetErrorCode();
        [DispId(1610809410), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object DeleteUserFiles();
        [DispId(1610809412), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool PccSysExists();
        /// <summary>
        /// ClearVariables returns a VARIANT while Clear just below returns nothing. They are
        /// separate COM members with their own DispIds, and one cannot stand in for the other.
        /// </summary>
        [DispId(1610809415), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object ClearVariables();
        [DispId(1610809416), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        /// <summary>
        /// UserControl_InitProperties is exposed as an ordinary public COM method, so managed code
        /// can call it directly like any other member.
        /// </summary>
        [DispId(1610809417), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void UserControl_InitProperties();
        [DispId(1610809418), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetMerchantInfo();
        /// <summary>
        /// In CheckClass, GetAuth and GetResult return strings, but here both return VARIANTs. Code
        /// shared between the two classes has to convert these results before treating them alike.
        /// </summary>
        [DispId(1610809419), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetAuth();
        [DispId(1610809420), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetRefNumber();
        [DispId(1610809421), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetResult();
        [DispId(1610809422), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetXMLResponse();
        /// <summary>
        /// Send has the same shape as CheckClass.Send. FileType goes in and out by reference with
        /// TTYPE_INP, value 1, as the recorded default, and the result is a VARIANT.
        /// </summary>
        [DispId(1610809423), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Send([In, Out, Optional, DefaultParameterValue(GalriTo.FileType.TTYPE_INP)] ref FileType FileType);
        [DispId(1610809424), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyAmount();
        [DispId(1610809427), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetAuxRespCode();
        /// <summary>
        /// compareCSN is passed by reference as a BSTR in both directions. The COM object may
        /// replace the caller's string as well as returning its own separate BSTR result.
        /// </summary>
        [DispId(1610809428), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetPOSSequenceNumber([In, Out, MarshalAs(UnmanagedType.BStr)] ref string compareCSN);
        [DispId(1610809429), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetXMLRequest();
        /// <summary>
        /// SetSSLCertificate takes the same four by-reference BSTRs as
        /// CheckClass.SetSSLCertificate, and any of them may come back changed.
        /// </summary>
        [DispId(1610809430), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object SetSSLCertificate([In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateLocation, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateIssuedBy, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateSerialNumber);
        /// <summary>
        /// The add_/remove_ pairs of __Debit_Event. Like the members
        /// above, none has a managed body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(__Debit_ClickEventHandler handler);
        /// <summary>
        /// remove_Click must receive the delegate instance that was given to add_Click. Unlike
        /// CheckClass, this class declares no Resize pair, so only the eight events listed here can
        /// be subscribed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(__Debit_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_DblClick(__Debit_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_DblClick(__Debit_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyDown(__Debit_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyDown(__Debit_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyPress(__Debit_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyPress(__Debit_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyUp(__Debit_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyUp(__Debit_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseDown(__Debit_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseDown(__Debit_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseMove(__Debit_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseMove(__Debit_MouseMoveEventHandler handler);
        /// <summary>
        /// add_MouseUp and remove_MouseUp end the list. A handler registered here runs when the COM
        /// object raises the matching __Debit event.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseUp(__Debit_MouseUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseUp(__Debit_MouseUpEventHandler handler);
    }
}
