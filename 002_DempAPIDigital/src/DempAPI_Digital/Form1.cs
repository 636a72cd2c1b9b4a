/*
 * Drives device power through a native library. The Initial button calls the library's initialize
 * routine and, only if it succeeds, enables the control group and shows the device count. Typing
 * an index looks up that device's name and power state, and the Switch button toggles its power.
 * Each handler turns the 1-based index typed in the UI into the 0-based index the library uses.
 * Non-numeric input or a failed name lookup shows "NA".
 */
using System;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace DempAPI_Digital
{
    public partial class Form1 : Form
    {
        public bool IsInitialized;
        public int WinIoNum;

        public Form1()
        {
            InitializeComponent();
        }

        private void tbIndex_TextChanged(object sender, EventArgs e)
        {
            StringBuilder name = new StringBuilder(256);
            int index;
            if (!Int32.TryParse(tbIndex.Text, out index))
            {
                tbStatus.Text = "NA";
                return;
            }
            // The UI counts from 1 and the library from 0, so typing "3" queries index 2.
            index = index - 1;

            // The name lookup acts as a validity check: the power state is read only when it
            // succeeds, and the device name replaces the "Device Status:" label text.
            if(DevPowerControl.DevPowerControl_GetName(name, index))
            {
                lbStatus.Text = name.ToString();
                tbStatus.Text = DevPowerControl.DevPowerControl_Get(index)? "On" : "Off";
            }
            else
                tbStatus.Text = "NA";
        }

        private void btnSwitch_Click(object sender, EventArgs e)
        {
            StringBuilder name = new StringBuilder(256);
            int index;
            if (!Int32.TryParse(tbIndex.Text, out index))
            {
                tbStatus.Text = "NA";
                return;
            }
            index = index - 1;
            

            if (DevPowerControl.DevPowerControl_GetName(name, index))
            {
                // The value returned by Switch is displayed as the device's state, so true shows
                // "On".
                if(DevPowerControl.DevPowerControl_Switch(index))
                    tbStatus.Text = "On";
                else
                    tbStatus.Text = "Off";
            }
            else
                tbStatus.Text = "NA";
        }

        private void btnInitial_Click(object sender, EventArgs e)
        {
            // groupBox1 starts disabled in the designer, so the index and switch controls stay
            // unusable until this returns true. On false nothing changes, and Initial can be
            // pressed again.
            IsInitialized = DevPowerControl.DevPowerControl_Initialize();

            if(IsInitialized)
            {
                lbIndex.Text = "Device Index (1~" + DevPowerControl.DevPowerControl_GetNum() + ")";
                groupBox1.Enabled = true;
                btnInitial.Text = "Initialized";
                btnInitial.Enabled = false;
            }
        }

        public class DevPowerControl
        {
            [DllImport("DevPowerControl.dll")]
            public static extern bool DevPowerControl_Initialize();
            [DllImport("DevPowerControl.dll")]
            public static extern bool DevPowerControl_Set(int index, bool data);
            [DllImport("DevPowerControl.dll")]
            public static extern bool DevPowerControl_Get(int index);
            [DllImport("DevPowerControl.dll")]
            public static extern bool DevPowerControl_Switch(int index);
            /// <summary>
            /// The Unicode charset marshals the name as UTF-16 into the caller's StringBuilder,
            /// which the handlers create with a capacity of 256.
            /// </summary>
            [DllImport("DevPowerControl.dll", CharSet = CharSet.Unicode)]
            public static extern bool DevPowerControl_GetName(StringBuilder wBuf, int index);
            [DllImport("DevPowerControl.dll")]
            public static extern int DevPowerControl_GetNum();
        }
    }
}
