// Stand-in for the controller's library PACNET: system calls read and write the device file.
namespace PACNET
{
    public static class Sys
    {
        public static string GetSerialNumber() { return Device.Get("SerialNumber"); }

        public static string GetCPUVersion() { return Device.Get("CPUVersion"); }

        public static string GetOSVersion() { return Device.Get("OSVersion"); }

        public static string GetPacSDKVersion() { return Device.Get("SDKVersion"); }

        public static int CPUtype() { return Device.GetInt("CPUType"); }

        public static string GetMacAddress(int lan) { return Device.Get("MAC" + lan); }

        public static string GetBackplaneID() { return Device.Get("BackplaneID"); }

        public static int GetBatteryLevel(int index) { return Device.GetInt("Battery" + index); }

        public static int GetDIPSwitch() { return Device.GetInt("DIPSwitch"); }

        public static int GetRotaryID() { return Device.GetInt("RotaryID"); }

        // Records the value written to a port as Port<port in upper-case hex>=<value>.
        public static void outp(int port, int value) { Device.Set("Port" + port.ToString("X"), value); }

        public static class Buzzer
        {
            public static void SetBuzzerFreqDuty(int frequency, int duty)
            {
                Device.Set("BuzzerFrequency", frequency);
                Device.Set("BuzzerDuty", duty);
            }

            // Returns at once: the caller sleeps between beeps itself.
            public static void BuzzerBeep(int count, int milliseconds) { Device.Set("BuzzerBeep", count + "x" + milliseconds); }

            public static void StopBuzzer() { Device.Set("BuzzerBeep", "stopped"); }
        }
    }

    public static class MISC
    {
        // The controller has no working directory of its own: this is the folder of the running program.
        public static string GetCurrentDirectory()
        {
            return System.AppDomain.CurrentDomain.BaseDirectory.TrimEnd('/', '\\');
        }
    }
}
