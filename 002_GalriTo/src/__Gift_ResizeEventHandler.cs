/*
 * Declares a delegate matching __Gift.Resize, which takes no arguments; the delegate is hidden
 * from COM.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace GalriTo
{
	[ComVisible(false)]
	public delegate void __Gift_ResizeEventHandler();
}
