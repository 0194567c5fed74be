// Stand-in for the controller's library PACNET: registry calls hand on to Microsoft.Win32.Registry.
using System;
using Microsoft.Win32;

namespace PACNET
{
    public static class PAC_Reg
    {
        // HKEY_LOCAL_MACHINE\TEST\FirstReg is value FirstReg of key HKEY_LOCAL_MACHINE\TEST.
        public static bool RegSetString(string key, string data, int length)
        {
            try
            {
                int cut = key.LastIndexOf('\\');
                Registry.SetValue(key.Substring(0, cut), key.Substring(cut + 1), data);
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        // length is the size of the caller's buffer: at most length - 1 characters come back.
        // A value that does not exist returns false and leaves data as it was.
        public static bool RegGetString(string key, ref string data, int length)
        {
            try
            {
                int cut = key.LastIndexOf('\\');
                string value = Registry.GetValue(key.Substring(0, cut), key.Substring(cut + 1), null) as string;
                if (value == null)
                    return false;
                data = value.Length < length ? value : value.Substring(0, length - 1);
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }
    }
}
