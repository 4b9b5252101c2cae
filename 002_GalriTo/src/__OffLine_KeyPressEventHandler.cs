/*
 * Declares a delegate mirroring __OffLine.KeyPress, with KeyAscii passed by reference for
 * write-back.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace GalriTo
{
	[ComVisible(false)]
	public delegate void __OffLine_KeyPressEventHandler([In][Out] ref short KeyAscii);
}
