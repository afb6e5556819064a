/*
 * Watches one named registry value under a hive and subkey and raises RegistryValueChanged when
 * its contents differ from the last value read. The constructor maps the hive to both a native
 * predefined handle and a managed RegistryKey, because the loop uses the native handle for change
 * notification and the managed key for reading the value. StartMonitoring runs MonitorLoop on a
 * background thread. The loop arms RegNotifyChangeKeyValue to signal an auto-reset event, waits on
 * it in one-second slices while polling a stop event, rereads and compares the value, and then
 * re-arms. StopMonitoring sets the stop event and joins the thread. The event is raised on the
 * monitoring thread, not the caller's.
 */
using System;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;
using Microsoft.Win32;
using System.Security.Permissions;

namespace WebULMConfig
{
    /// <summary>
    /// Monitors registry for changes
    /// </summary>
    public class RegistryMonitor
    {
        /// <summary>
        /// The members are the Win32 registry change-filter bits and are passed straight to
        /// RegNotifyChangeKeyValue; this class uses only Value.
        /// </summary>
        [Flags]
        public enum NotifyFilter
        {
            Key = (1 << 0),
            Attribute = (1 << 1),
            Value = (1 << 2),
            Security = (1 << 3),
            // Vista or later only
            Thread_Agnostic = (1 << 28),
        }

        // the hive types
        private static readonly IntPtr HKEY_CLASSES_ROOT = new IntPtr(unchecked(((int)0x80000000)));
        /// <summary>
        /// The predefined root-key handles are stored as negative ints through unchecked, so on
        /// 64-bit the IntPtr is sign-extended the way Windows defines these handles.
        /// </summary>
        private static readonly IntPtr HKEY_CURRENT_USER = new IntPtr(unchecked(((int)0x80000001)));
        private static readonly IntPtr HKEY_LOCAL_MACHINE = new IntPtr(unchecked(((int)0x80000002)));
        private static readonly IntPtr HKEY_USERS = new IntPtr(unchecked(((int)0x80000003)));
        private static readonly IntPtr HKEY_PERFORMANCE_DATA = new IntPtr(unchecked(((int)0x80000004)));
        private static readonly IntPtr HKEY_CURRENT_CONFIG = new IntPtr(unchecked(((int)0x80000005)));
        private static readonly IntPtr HKEY_DYN_DATA = new IntPtr(unchecked(((int)0x80000006)));

        // readonly access
        private const int KEY_QUERY_VALUE = 0x1;
        /// <summary>
        /// KEY_NOTIFY is the access right RegNotifyChangeKeyValue requires on the opened key; the
        /// other two allow reading.
        /// </summary>
        private const int KEY_NOTIFY = 0x10;
        private const int STANDARD_RIGHTS_READ = 0x00020000;

        /// <summary>
        /// Returns a Win32 error code rather than throwing, and 0 means success, which is what
        /// MonitorLoop tests.
        /// </summary>
        [DllImport("advapi32.dll", SetLastError = true)]
        private static extern int RegOpenKeyEx(IntPtr hKey, string subKey, uint options, int samDesired, out IntPtr phkResult);

        /// <summary>
        /// With fAsynchronous true the call returns at once and the event is signaled on the next
        /// change; each registration signals only once, so it must be repeated after every
        /// notification.
        /// </summary>
        [DllImport("advapi32.dll", SetLastError = true)]
        static extern int RegNotifyChangeKeyValue(IntPtr hKey, bool bWatchSubtree, NotifyFilter dwNotifyFilter, IntPtr hEvent, [MarshalAs(UnmanagedType.I1)] bool fAsynchronous);

        [DllImport("advapi32.dll", SetLastError = true)]
        static extern int RegCloseKey(IntPtr hKey);

        /// <summary>
        /// RegistryValueChanged event
        /// </summary>
        public event EventHandler RegistryValueChanged;

        /// <summary>
        /// OnRegistryValueChanged
        /// </summary>
        protected virtual void OnRegistryValueChanged()
        {
            // The event is raised with null EventArgs on the monitoring thread, so handlers that
            // touch the UI must marshal to its dispatcher themselves.
            if (RegistryValueChanged != null)
            {
                RegistryValueChanged(this, null);
            }
        }

        // used by the interop call
        IntPtr HiveHKEYInterop { get; set; }

        // used by C# call
        RegistryKey HiveKey { get; set; }

        /// <summary>
        /// The key path is relative to the chosen hive; the same string is passed to both
        /// RegOpenKeyEx and OpenSubKey.
        /// </summary>
        string SubKeyToWatch { get; set; }
        string ValueToWatch { get; set; }

        /// <summary>
        /// The OS sets this auto-reset event on a change, and a successful WaitOne resets it, so
        /// each wakeup consumes one notification.
        /// </summary>
        AutoResetEvent RegistryChangedAutoResetEvent;
        /// <summary>
        /// A manual-reset event stays set once signaled, so every check in the loop sees the stop
        /// request until StartMonitoring resets it.
        /// </summary>
        ManualResetEvent StopMonitoringManualResetEvent;
        Thread MonitoringThread;

        /// <summary>
        /// RegistryMonitor Constructor to monitor a specific Registry Key for all changes
        /// </summary>
        /// <param name="hive"></param>
        /// <param name="subkey"></param>
        public RegistryMonitor(RegistryHive hive, string subkey, string watchValue = null)
        {
            // caller specifies the hive and it gets mapped to an IntPtr (handle)
            switch (hive)
            {
                // Each supported hive sets both the native handle and the matching managed key;
                // any other RegistryHive value throws ArgumentException.
                case RegistryHive.ClassesRoot:
                    HiveHKEYInterop = HKEY_CLASSES_ROOT;
                    HiveKey = Registry.ClassesRoot;
                    break;
                case RegistryHive.CurrentUser:
                    HiveHKEYInterop = HKEY_CURRENT_USER;
                    HiveKey = Registry.CurrentUser;
                    break;
                case RegistryHive.LocalMachine:
                    HiveHKEYInterop = HKEY_LOCAL_MACHINE;
                    HiveKey = Registry.LocalMachine;
                    break;
                case RegistryHive.Users:
                    HiveHKEYInterop = HKEY_USERS;
                    HiveKey = Registry.Users;
                    break;
                case RegistryHive.PerformanceData:
                    HiveHKEYInterop = HKEY_PERFORMANCE_DATA;
                    HiveKey = Registry.PerformanceData;
                    break;
                case RegistryHive.CurrentConfig:
                    HiveHKEYInterop = HKEY_CURRENT_CONFIG;
                    HiveKey = Registry.CurrentConfig;
                    break;
                default:
                    throw new ArgumentException("Unsuppported hive type", "hive");
            }
            SubKeyToWatch = subkey;
            ValueToWatch = watchValue;
            // Both events start unsignaled and are created once, then reused across restarts of
            // the thread.
            RegistryChangedAutoResetEvent = new AutoResetEvent(false);
            StopMonitoringManualResetEvent = new ManualResetEvent(false);
        }

        /// <summary>
        /// The lock serializes StartMonitoring and StopMonitoring, so a start cannot race a stop
        /// that is still joining.
        /// </summary>
        object myThreadLock = new object();
        public void StartMonitoring()
        {
            lock (myThreadLock)
            {
                // A new thread is started only when there is none yet or the previous one has
                // finished; a call while it is running does nothing.
                if (MonitoringThread == null || (MonitoringThread.ThreadState & (ThreadState.Unstarted | ThreadState.Stopped)) != 0)
                {
                    // The resets clear a stop signal from an earlier StopMonitoring and any
                    // leftover change signal, so the new loop neither exits nor fires at once.
                    StopMonitoringManualResetEvent.Reset();
                    RegistryChangedAutoResetEvent.Reset();
                    MonitoringThread = new Thread(MonitorLoop);
                    // A background thread does not keep the process alive at exit.
                    MonitoringThread.IsBackground = true;
                    MonitoringThread.Start();
                }
            }
        }

        public void StopMonitoring()
        {
            lock (myThreadLock)
            {
                if (MonitoringThread != null)
                {
                    // The loop checks the stop event between waits of up to 1000 ms, so Join can
                    // take about a second, plus any time spent in event handlers.
                    StopMonitoringManualResetEvent.Set();
                    MonitoringThread.Join();
                }
            }
        }

        private void MonitorLoop()
        {
            // The watching loop runs only when a value name was given; without one, the thread
            // opens and closes the key and ends.
            bool bTestValue = ValueToWatch != null;
            IntPtr hKey;
            // The key is opened through the native API because RegNotifyChangeKeyValue needs a raw
            // HKEY; a nonzero result ends the thread at once.
            int Result = RegOpenKeyEx(HiveHKEYInterop, SubKeyToWatch, 0, KEY_QUERY_VALUE | KEY_NOTIFY | STANDARD_RIGHTS_READ, out hKey);
            if (Result == 0)
            {
                try
                {
                    try
                    {
                        // store the startup value 
                        object startValue = null;
                        if (bTestValue)
                        {
                            // The starting value is read read-only through the managed API, and
                            // that key is closed straight away.
                            RegistryKey myKey = HiveKey.OpenSubKey(SubKeyToWatch, false);
                            if (myKey != null)
                            {
                                startValue = myKey.GetValue(ValueToWatch);
                                myKey.Close();

                                // bWatchSubtree false limits notifications to this key's own
                                // values, not its subkeys. The raw event handle stays valid
                                // because the event object lives as long as the monitor.
                                Result = RegNotifyChangeKeyValue(hKey, /*Watch all subkeys*/ false, NotifyFilter.Value, RegistryChangedAutoResetEvent.SafeWaitHandle.DangerousGetHandle(), /*fAsynchronous*/ true);
                                if (Result == 0)
                                {
                                    // A zero timeout polls the stop event without blocking.
                                    while (!StopMonitoringManualResetEvent.WaitOne(0, false))
                                    {
                                        // The one-second timeout bounds how long a stop request
                                        // can wait; a timeout just loops back to the stop check.
                                        if (RegistryChangedAutoResetEvent.WaitOne(1000, false))
                                        {
                                            // If the value was absent at the start, startValue
                                            // stays null, so every notification raises the event
                                            // without any comparison.
                                            if (startValue != null)
                                            {
                                                object endValue = null;
                                                myKey = HiveKey.OpenSubKey(SubKeyToWatch, false);
                                                if (myKey != null)
                                                {
                                                    endValue = myKey.GetValue(ValueToWatch);
                                                    myKey.Close();
                                                }

                                                // do the actual compare here...
                                                if (endValue != null && endValue.GetType() == typeof(byte[]))
                                                {
                                                    byte[] endArray = (byte[])endValue;
                                                    byte[] startArray = (byte[])startValue;

                                                    if (!endArray.SequenceEqual(startArray))
                                                    {
                                                        OnRegistryValueChanged();
                                                    }
                                                }
                                                else
                                                {
                                                    // object.Equals compares strings and boxed numbers
                                                    // by value and treats two nulls as equal, so a
                                                    // deleted value (endValue null) against a present
                                                    // one raises the event.
                                                    if (!object.Equals(endValue, startValue))
                                                    {
                                                        OnRegistryValueChanged();
                                                    }
                                                }

                                                // then store the end value in the startValue for the next round
                                                startValue = endValue;
                                            }
                                            else
                                            {
                                                OnRegistryValueChanged();
                                            }

                                            // Notifications fire once per registration, so the
                                            // loop re-arms after each signal; if re-arming fails,
                                            // the loop stops.
                                            Result = RegNotifyChangeKeyValue(hKey, /*Watch all subkeys*/ false, NotifyFilter.Value, RegistryChangedAutoResetEvent.SafeWaitHandle.DangerousGetHandle(), /*fAsynchronous*/ true);
                                            if (Result != 0)
                                            {
                                                // no point waiting anymore
                                                break;
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                    catch (Exception)
                    {
                    }
                }
                finally
                {
                    // The native handle is closed on every exit path, including exceptions
                    // swallowed by the inner catch.
                    if (hKey != IntPtr.Zero)
                    {
                        RegCloseKey(hKey);
                    }
                }
            }
        }
    }
}
