// Stand-in for the controller's library PACNET: a slot's interrupt is a callback called from a
// background thread every 100 ms while the slot has one and is enabled.
using System.Collections.Generic;
using System.Linq;
using System.Threading;

namespace PACNET
{
    /// <summary>
    /// A slot's callback fires only while it is both registered and enabled; disabling keeps the
    /// registration, and unregistering keeps the enabled flag.
    /// </summary>
    public static class Interrupt
    {
        public delegate int PAC_CALLBACK_FUNC();

        static readonly Dictionary<int, PAC_CALLBACK_FUNC> callbacks = new Dictionary<int, PAC_CALLBACK_FUNC>();
        static readonly HashSet<int> enabled = new HashSet<int>();
        static readonly Timer ticker = new Timer(Tick, null, 100, 100);

        public static void RegisterSlotInterrupt(int slot, PAC_CALLBACK_FUNC callback)
        {
            lock (callbacks) callbacks[slot] = callback;
        }

        public static void UnregisterSlotInterrupt(int slot)
        {
            lock (callbacks) callbacks.Remove(slot);
        }

        public static void EnableSlotInterrupt(int slot, bool enable)
        {
            lock (callbacks)
            {
                if (!enable)
                    enabled.Remove(slot);
                else if (enabled.Add(slot))
                    ticker.Change(100, 100);
            }
        }

        static void Tick(object state)
        {
            PAC_CALLBACK_FUNC[] due;
            lock (callbacks) due = callbacks.Where(slot => enabled.Contains(slot.Key)).Select(slot => slot.Value).ToArray();
            foreach (PAC_CALLBACK_FUNC callback in due)
                callback();
        }
    }
}
