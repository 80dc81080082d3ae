/*
 * Drives the generated event provider directly against a DiagramControl's connection point, with
 * no wrapper in between. The constructor builds the non-public provider type by reflection and
 * gives it the control as its event source. Sinks counts the sinks advised on the control, and
 * adding two handlers gives two sinks. xUnit creates a new instance for each test, so control,
 * provider and calls start fresh every time.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices.ComTypes;
using DiagramStub;
using SolsaDex;
using Xunit;

namespace CSharpTests
{
    /// <summary>
    /// SolsaDex's event provider advising on the stand-in's connection point. Releasing the last
    /// subscription calls Marshal.ReleaseComObject, which needs a real COM object, so every test here
    /// keeps one subscription alive.
    /// </summary>
    public class EventProviderTests
    {
        readonly DiagramControl control = new DiagramControl();
        readonly _DUCCDiagramEvents_Event provider;
        readonly List<string> calls = new List<string>();

        public EventProviderTests()
        {
            Type type = typeof(_DUCCDiagramEvents).Assembly.GetType("SolsaDex._DUCCDiagramEvents_EventProvider");
            // NonPublic lets CreateInstance reach the constructor whether or not it is public, and
            // the control is its only argument.
            provider = (_DUCCDiagramEvents_Event)Activator.CreateInstance(type, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { control }, null);
        }

        int Sinks()
        {
            Guid iid = typeof(_DUCCDiagramEvents).GUID;
            IConnectionPoint point;
            control.FindConnectionPoint(ref iid, out point);
            return ((DiagramControl.ConnectionPoint)point).Sinks.Count;
        }

        [Fact]
        public void RaisedEventReachesOnlyItsHandler()
        {
            provider.add_DoUndo(() => calls.Add("undo"));
            provider.add_DoRedo(() => calls.Add("redo"));
            provider.add_DoShowFillDlg(() => calls.Add("fill"));
            control.Raise("DoUndo");
            control.Raise("DoShowFillDlg");
            Assert.Equal(new[] { "undo", "fill" }, calls);
        }

        [Fact]
        public void RemoveTakesOutOnlyTheFirstMatch()
        {
            _DUCCDiagramEvents_OnSwitchOpenEventHandler handler = () => calls.Add("open");
            // This DoUndo subscription stays alive, which is why Sinks still reports 1 at the end.
            provider.add_DoUndo(() => calls.Add("keep"));
            provider.add_OnSwitchOpen(handler);
            provider.add_OnSwitchOpen(handler);
            // The handler was added twice. One remove drops one copy, so the raise below still
            // logs "open" exactly once.
            provider.remove_OnSwitchOpen(handler);
            control.Raise("OnSwitchOpen");
            Assert.Equal(new[] { "open" }, calls);
            // A second remove drops the remaining copy. Removing a handler that was never added
            // changes nothing.
            provider.remove_OnSwitchOpen(handler);
            provider.remove_OnSwitchOpen(() => calls.Add("never added"));
            control.Raise("OnSwitchOpen");
            Assert.Equal(new[] { "open" }, calls);
            Assert.Equal(1, Sinks());
        }

        [Fact]
        public void DisposeUnadvisesEverySink()
        {
            provider.add_DoUndo(() => calls.Add("undo"));
            provider.add_DoRedo(() => calls.Add("redo"));
            Assert.Equal(2, Sinks());
            ((IDisposable)provider).Dispose();
            Assert.Equal(0, Sinks());
            control.Raise("DoUndo");
            Assert.Empty(calls);
        }
    }
}
