/*
 * Declares a delegate mirroring __Debit.KeyUp, with KeyCode and Shift passed by reference.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace GalriTo
{
	[ComVisible(false)]
	public delegate void __Debit_KeyUpEventHandler([In][Out] ref short KeyCode, [In][Out] ref short Shift);
}
