namespace GalriTo.Tests
{
    using GalriTo.Stubs;
    using Xunit;

    /// <summary>
    /// Job 2 through each EventProvider, against the stand-in container of stubs/. No test removes
    /// the last handler: that step releases the connection point, which needs a real COM object.
    /// </summary>
    public class EventProviderTests
    {
        [Fact]
        public void AuthReportHandlersRunUntilRemoved()
        {
            // The container sources only __AuthReport, so Fire<__AuthReport> finds its connection
            // point and no other interface has one.
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__AuthReport));
            __AuthReport_Event events = control.Events<__AuthReport_Event>();
            int resized = 0, clicked = 0;
            // Keeping the delegate in a variable lets remove_Resize name the same instance that
            // was added.
            __AuthReport_ResizeEventHandler onResize = () => resized++;
            events.add_Resize(onResize);
            events.add_Click(() => clicked++);

            control.Fire<__AuthReport>(sink => sink.Resize());
            events.remove_Resize(onResize);
            // Trace: the first Fire makes resized 1; after the remove, Resize runs no handler
            // while Click makes clicked 1, so both end at 1.
            control.Fire<__AuthReport>(sink => { sink.Resize(); sink.Click(); });

            Assert.Equal(1, resized);
            Assert.Equal(1, clicked);
        }

        [Fact]
        public void BatchHandlersRunUntilRemoved()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__Batch));
            __Batch_Event events = control.Events<__Batch_Event>();
            int pressed = 0, downs = 0;
            __Batch_KeyPressEventHandler onKeyPress = (ref short keyAscii) => pressed++;
            events.add_KeyPress(onKeyPress);
            events.add_MouseDown((ref short button, ref short shift, ref float x, ref float y) => downs++);
            // These locals are captured by the Fire lambdas and passed by ref from there; their
            // values do not affect the counts.
            short key = 13, b = 1, s = 0;
            float px = 0, py = 0;

            control.Fire<__Batch>(sink => sink.KeyPress(ref key));
            events.remove_KeyPress(onKeyPress);
            // KeyPress now has no handler, so pressed stays 1, while MouseDown still counts once.
            control.Fire<__Batch>(sink => { sink.KeyPress(ref key); sink.MouseDown(ref b, ref s, ref px, ref py); });

            Assert.Equal(1, pressed);
            Assert.Equal(1, downs);
        }

        [Fact]
        public void CheckHandlersRunUntilRemoved()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__Check));
            __Check_Event events = control.Events<__Check_Event>();
            int doubled = 0, ups = 0;
            __Check_DblClickEventHandler onDblClick = () => doubled++;
            events.add_DblClick(onDblClick);
            events.add_KeyUp((ref short keyCode, ref short shift) => ups++);
            short key = 65, s = 0;

            control.Fire<__Check>(sink => sink.DblClick());
            events.remove_DblClick(onDblClick);
            // DblClick was removed, so doubled stays 1; KeyUp runs its handler once.
            control.Fire<__Check>(sink => { sink.DblClick(); sink.KeyUp(ref key, ref s); });

            Assert.Equal(1, doubled);
            Assert.Equal(1, ups);
        }

        [Fact]
        public void OffLineHandlersRunUntilRemoved()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__OffLine));
            __OffLine_Event events = control.Events<__OffLine_Event>();
            int ups = 0, clicked = 0;
            __OffLine_MouseUpEventHandler onMouseUp = (ref short button, ref short shift, ref float x, ref float y) => ups++;
            events.add_MouseUp(onMouseUp);
            events.add_Click(() => clicked++);
            short b = 1, s = 0;
            float px = 0, py = 0;

            control.Fire<__OffLine>(sink => sink.MouseUp(ref b, ref s, ref px, ref py));
            events.remove_MouseUp(onMouseUp);
            // MouseUp was removed after the first Fire, so ups stays 1, and Click counts once.
            control.Fire<__OffLine>(sink => { sink.MouseUp(ref b, ref s, ref px, ref py); sink.Click(); });

            Assert.Equal(1, ups);
            Assert.Equal(1, clicked);
        }

        [Fact]
        public void GiftHandlersRunUntilRemoved()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__Gift));
            __Gift_Event events = control.Events<__Gift_Event>();
            int clicked = 0, downs = 0;
            __Gift_ClickEventHandler onClick = () => clicked++;
            events.add_Click(onClick);
            // The handler writes keyCode = 0, which goes back through ref into key.
            events.add_KeyDown((ref short keyCode, ref short shift) => { downs++; keyCode = 0; });
            short key = 65, s = 0;

            // Both events fire before the remove, so clicked and downs reach 1 and key becomes 0;
            // the later Click runs no handler.
            control.Fire<__Gift>(sink => { sink.Click(); sink.KeyDown(ref key, ref s); });
            events.remove_Click(onClick);
            control.Fire<__Gift>(sink => sink.Click());

            Assert.Equal(1, clicked);
            Assert.Equal(1, downs);
            Assert.Equal(0, key);
        }

        [Fact]
        public void DebitHandlersRunUntilRemoved()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__Debit));
            __Debit_Event events = control.Events<__Debit_Event>();
            int clicked = 0, downs = 0;
            __Debit_KeyDownEventHandler onKeyDown = (ref short keyCode, ref short shift) => { downs++; keyCode = 0; };
            events.add_KeyDown(onKeyDown);
            events.add_Click(() => clicked++);
            short key = 65, s = 0;

            control.Fire<__Debit>(sink => sink.KeyDown(ref key, ref s));
            events.remove_KeyDown(onKeyDown);
            // A fresh variable shows that KeyDown with no handler leaves 66 as it is, while key
            // keeps the 0 written by the first Fire.
            short again = 66;
            control.Fire<__Debit>(sink => { sink.KeyDown(ref again, ref s); sink.Click(); });

            Assert.Equal(1, downs);
            Assert.Equal(0, key);
            Assert.Equal(66, again);
            Assert.Equal(1, clicked);
        }

        [Fact]
        public void RefArgumentsAHandlerChangesComeBackToTheEngine()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__Check));
            __Check_Event events = control.Events<__Check_Event>();
            events.add_KeyDown((ref short keyCode, ref short shift) => keyCode = 0);
            events.add_MouseMove((ref short button, ref short shift, ref float x, ref float y) => x += 1);
            short key = 65, b = 1, s = 0;
            float px = 2.5f, py = 0;

            // s goes by ref into both calls; neither handler writes it.
            control.Fire<__Check>(sink => { sink.KeyDown(ref key, ref s); sink.MouseMove(ref b, ref s, ref px, ref py); });

            Assert.Equal(0, key);
            // 2.5 plus 1 is exactly 3.5 in float, so Equal can compare without a tolerance.
            Assert.Equal(3.5f, px);
        }

        [Fact]
        public void RemovingAHandlerNeverAddedChangesNothing()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__OffLine));
            __OffLine_Event events = control.Events<__OffLine_Event>();
            int clicked = 0;
            // This remove runs before any add, and the one two lines down passes a lambda other
            // than the one added, so neither detaches anything and Click counts 1.
            events.remove_Click(() => clicked++);
            events.add_Click(() => clicked++);
            events.remove_Click(() => clicked += 10);

            control.Fire<__OffLine>(sink => sink.Click());

            Assert.Equal(1, clicked);
        }

        [Fact]
        public void AHandlerAddedTwiceRunsTwiceAndNeedsTwoRemoves()
        {
            ConnectionPointContainer control = new ConnectionPointContainer(typeof(__AuthReport));
            __AuthReport_Event events = control.Events<__AuthReport_Event>();
            int clicked = 0;
            __AuthReport_ClickEventHandler onClick = () => clicked++;
            events.add_Click(onClick);
            // The same instance added twice is called twice per Click.
            events.add_Click(onClick);

            control.Fire<__AuthReport>(sink => sink.Click());
            events.remove_Click(onClick);
            control.Fire<__AuthReport>(sink => sink.Click());

            // Trace: the first Fire runs both copies (2); one remove leaves one copy, and the
            // second Fire adds 1, giving 3.
            Assert.Equal(3, clicked);
        }
    }
}
