namespace GalriToExample
{
    using System;
    using GalriTo;
    using GalriTo.Stubs;

    /// <summary>
    /// Subscribes two handlers to the check control's events, fires events into them the way the
    /// engine does, and unsubscribes one. The control here is the stand-in container of stubs/.
    /// </summary>
    internal static class Program
    {
        private static int Main()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__Check));
            __Check_Event events = control.Events<__Check_Event>();

            int clicks = 0;
            __Check_ClickEventHandler onClick = () =>
            {
                clicks++;
                Console.WriteLine("Click handler ran");
            };
            __Check_KeyDownEventHandler onKeyDown = (ref short keyCode, ref short shift) =>
            {
                Console.WriteLine("KeyDown handler ran with key " + keyCode + " and sets it to 0");
                keyCode = 0;
            };
            events.add_Click(onClick);
            events.add_KeyDown(onKeyDown);

            control.Fire<__Check>(sink => sink.Click());
            short key = 65, keyShift = 0;
            control.Fire<__Check>(sink => sink.KeyDown(ref key, ref keyShift));
            Console.WriteLine("The engine got key " + key + " back");

            // Only the Click handler goes: removing the last one also releases the connection
            // point, which needs a real COM object, and that step belongs to the host.
            events.remove_Click(onClick);
            control.Fire<__Check>(sink => sink.Click());
            Console.WriteLine("Click handler removed; Click fired again ran " + (clicks - 1) + " handlers");
            return key == 0 && clicks == 1 ? 0 : 1;
        }
    }
}
