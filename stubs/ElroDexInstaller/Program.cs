// Stand-in for the installer of the main POS software, which this repository does not hold.
// It does only what the kitchen display needs of that installation: it marks the software as
// installed (HKLM\Software\ElroDex, value GO = "1") and creates the key
// Software\ElroDex\MonitorPOS, which the display's settings dialog opens for writing.
// Under Mono the registry lives in /etc/mono/registry, or in MONO_REGISTRY_PATH where that is set.
using Microsoft.Win32;

static class ElroDexInstaller
{
    static void Main()
    {
        using (RegistryKey elroDex = Registry.LocalMachine.CreateSubKey(@"Software\ElroDex"))
        {
            elroDex.SetValue("GO", "1");
            elroDex.CreateSubKey("MonitorPOS").Close();
        }
    }
}
