/*
 * Declares a delegate mirroring __Debit.MouseDown, with Button, Shift, X and Y all passed by
 * reference. It is hidden from COM.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace GalriTo
{
	[ComVisible(false)]
	public delegate void __Debit_MouseDownEventHandler([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y);
}
