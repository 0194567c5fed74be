// Stand-in for the controller's library PACNET: the microSD card's state is in the device file.
namespace PACNET
{
    public static class Memory
    {
        // A card is in the slot.
        public static bool SDOnside() { return Device.Get("SDOnside") == "1"; }

        // A partition is mounted.
        public static bool SDExists() { return Device.Get("SDMounted") != ""; }

        public static bool SDMount(string partition)
        {
            if (!SDOnside())
                return false;
            Device.Set("SDMounted", partition);
            return true;
        }

        public static bool SDUnmount()
        {
            Device.Set("SDMounted", "");
            return true;
        }
    }
}
