/*
 * Declares a managed proxy for a creatable COM class, plus an enum of reader codes. Every
 * CheckClass member is an extern InternalCall with no managed body, so each call goes into the COM
 * object, which keeps all state between calls. Results come back in one of four forms: strings as
 * BSTRs, VARIANTs surfaced as object, bools as COM booleans, or a 32-bit int. Events flow the
 * other way: delegates passed to the add_ methods are called when the COM object raises events on
 * the source interface the class attribute names.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace GalriTo
{
    /// <summary>
    /// Because of ComImport, writing new CheckClass() makes the runtime create the COM object
    /// registered under this Guid, so the Guid must match the installed component.
    /// ClassInterfaceType.None generates no class interface, so callers bind through _Check or
    /// Check. The ComSourceInterfaces string is a double-null-terminated list that names one event
    /// interface, __Check.
    /// </summary>
    [ComImport, Guid("8B3FC47D-2526-4B3F-BC2E-33A607EE052D"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("GalriTo.__Check\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class CheckClass : _Check, Check, __Check_Event
    {
        // Methods
        [DispId(1610809398), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Refresh();
        /// <summary>
        /// Each DispId is the dispatch id that late-bound callers use, and it must equal the id the
        /// COM object reports for that member, or dispatch reaches the wrong member or fails. For a
        /// BStr return, the marshaler copies the COM string into a managed string and frees the
        /// returned BSTR.
        /// </summary>
        [DispId(1610809399), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTroutD();
        [DispId(1610809400), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetRespCode();
        [DispId(1610809401), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetResult();
        [DispId(1610809402), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReference();
        /// <summary>
        /// With no MarshalAs, a bool return on a COM member is marshaled as a two-byte VARIANT_BOOL
        /// rather than a four-byte Win32 BOOL, which is why no attribute is needed here.
        /// </summary>
        [DispId(1610809403), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetApproved();
        [DispId(1610809404), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool GetCaptured();
        [DispId(1610809405), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetAuth();
        [DispId(1610809406), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTraceID();
        [DispId(1610809407), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetImageStatus();
        [DispId(1610809408), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetResultCode();
        [DispId(1610809409), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTransNum();
        [DispId(1610809410), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReturnCheckNote();
        [DispId(1610809411), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetReturnCheckFee();
        /// <summary>
        /// An int return needs no MarshalAs and is read as a 32-bit signed value. GetErrorDesc just
        /// below returns its text separately as a BSTR.
        /// </summary>
        [DispId(1610809412), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetErrorCode();
        [DispId(1610809413), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetErrorDesc();
        [DispId(1610809414), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetXMLRequest();
        /// <summary>
        /// UnmanagedType.Struct on an object return means the COM side hands back a VARIANT. The
        /// marshaler turns it into the matching managed value: a string, a boxed number, or null
        /// for an empty VARIANT. Callers should check the runtime type before casting.
        /// </summary>
        [DispId(1610809415), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetTerminationstatus();
        [DispId(1610809416), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetTransamount();
        [DispId(1610809417), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetPaymentmedia();
        [DispId(1610809418), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetResponseText();
        [DispId(1610809419), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetXMLResponse();
        [DispId(1610809421), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool VerifyAmount();
        /// <summary>
        /// FileType is passed by reference and marshaled both in and out, so a value the COM object
        /// writes back replaces the caller's variable. TTYPE_INP, which is 1, is recorded as the
        /// default for callers that leave the argument out. The result is a VARIANT, like the
        /// getters above.
        /// </summary>
        [DispId(1610809422), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Send([In, Out, Optional, DefaultParameterValue(GalriTo.FileType.TTYPE_INP)] ref FileType FileType);
        [DispId(1610809423), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Cancel();
        [DispId(1610809424), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object DeleteUserFiles();
        /// <summary>
        /// Clear returns nothing, while Cancel and DeleteUserFiles above return VARIANTs, so only
        /// those two give the caller a value to inspect.
        /// </summary>
        [DispId(1610809427), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        [DispId(1610809433), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool PccSysExists();
        /// <summary>
        /// All four strings travel by reference as BSTRs in both directions. Any of them may hold a
        /// different value when the call returns, so read them again afterwards if the values
        /// matter.
        /// </summary>
        [DispId(1610809436), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object SetSSLCertificate([In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateLocation, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateIssuedBy, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string CertificateSerialNumber);
        /// <summary>
        /// The add_/remove_ pairs of __Check_Event. The runtime hands each call to
        /// __Check_EventProvider; like the members above, none has a managed body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Resize(__Check_ResizeEventHandler handler);
        /// <summary>
        /// To unsubscribe, pass remove_Resize the same delegate that was given to add_Resize. Each
        /// later add_/remove_ pair in this class follows the same pairing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Resize(__Check_ResizeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(__Check_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(__Check_ClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_DblClick(__Check_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_DblClick(__Check_DblClickEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyDown(__Check_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyDown(__Check_KeyDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyPress(__Check_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyPress(__Check_KeyPressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_KeyUp(__Check_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_KeyUp(__Check_KeyUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseDown(__Check_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseDown(__Check_MouseDownEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseMove(__Check_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseMove(__Check_MouseMoveEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_MouseUp(__Check_MouseUpEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_MouseUp(__Check_MouseUpEventHandler handler);
    }

    /// <summary>
    /// Each value from 1 to 22 appears exactly once and none is 0, so default(CheckReaderCode)
    /// matches no named member. The Guid gives the enum its identity in the type library.
    /// </summary>
    [Guid("165640B3-061B-4B53-84D6-5D73D47BF5DD")]
    public enum CheckReaderCode
    {
        EnCheck_3000 = 2,
        Epson_TMH6000 = 9,
        Epson_TMH6000Imager = 10,
        ICE_5700 = 6,
        IVI_2500 = 3,
        IVI_430 = 4,
        IVI_431 = 5,
        Ingenico_EC2600 = 15,
        Magtek_Excella = 20,
        /// <summary>
        /// Hex and decimal literals are mixed and the members are not in numeric order. For
        /// example, 0x15 is 21, which falls between Magtek_Excella at 20 and Verifone_Model_Quartet
        /// at 22.
        /// </summary>
        Magtek_Excella_DLCapture_FBChkImg = 0x15,
        Magtek_Imager_with_Modem = 13,
        Magtek_Mini_Micr = 1,
        MagtekImager = 7,
        /// <summary>
        /// 0x12 is 18, and RDM_EC5000 and RDM_EC6000 below are 0x10 and 0x11, that is 16 and 17.
        /// </summary>
        NCD_7158_and_7167 = 0x12,
        RDM_EC5000 = 0x10,
        RDM_EC6000 = 0x11,
        LS_100 = 19,
        IBM_4610_reader_printer = 14,
        VeriFone_CR600 = 12,
        VeriFone_CR1000i = 8,
        WelchAllyn_ScanTeam_8300 = 11,
        Verifone_Model_Quartet = 22
    }
}
