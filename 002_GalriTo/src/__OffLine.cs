/*
 * Declares a COM dispatch interface with the same nine events and DispIds as __Gift, from Resize
 * at 1 through MouseUp at 9. It has its own Guid, so COM treats it as a distinct interface. Calls
 * are routed by DispId, so the ids must keep matching those the event source raises. ComImport
 * binds it to the COM definition. Key and mouse arguments pass by reference, and any changes
 * return to the caller.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace GalriTo
{
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[Guid("9B5B69D2-9C9D-457C-8E5E-4150B0250A08")]
	[ComImport]
	public interface __OffLine
	{
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Resize();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(2)]
		void Click();

		[DispId(3)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DblClick();

		/// <summary>
		/// KeyDown and KeyUp share one signature: KeyCode and Shift, both 16-bit in/out values.
		/// </summary>
		[DispId(4)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyDown([In][Out] ref short KeyCode, [In][Out] ref short Shift);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void KeyPress([In][Out] ref short KeyAscii);

		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyUp([In][Out] ref short KeyCode, [In][Out] ref short Shift);

		/// <summary>
		/// All three mouse methods here are marked hidden, unlike their counterparts in __Gift.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void MouseDown([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(8)]
		void MouseMove([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(9)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void MouseUp([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y);
	}
}
