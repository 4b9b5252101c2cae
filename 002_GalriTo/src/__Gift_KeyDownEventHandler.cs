/*
 * Declares a delegate mirroring __Gift.KeyDown, with KeyCode and Shift passed by reference.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace GalriTo
{
	[ComVisible(false)]
	public delegate void __Gift_KeyDownEventHandler([In][Out] ref short KeyCode, [In][Out] ref short Shift);
}
