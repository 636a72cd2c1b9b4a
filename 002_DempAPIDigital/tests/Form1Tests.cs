/*
 * Drives Form1 in the same process. Each test gets a new form and temporary data directory, writes
 * a four-device DevPowerControl.txt, clicks Initial, then types indexes and checks the labels,
 * status box and buttons.
 */
using System;
using System.IO;
using System.Windows.Forms;
using Xunit;

namespace DempAPI_Digital.Tests
{
    public class Form1Tests : IDisposable
    {
        readonly string data = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
        readonly Form1 form = new Form1();

        /// <summary>
        /// xUnit builds one instance per test, so this setup and Dispose run for every fact. The
        /// form already exists from the field initializer, so the variable is set only before Show
        /// and the clicks.
        /// </summary>
        public Form1Tests()
        {
            Environment.SetEnvironmentVariable("STUBS_DATA", data);
            form.Show();
        }

        public void Dispose()
        {
            form.Dispose();
            Directory.Delete(data, true);
        }

        /// <summary>
        /// Searches nested containers too, and throws if no control has that name.
        /// </summary>
        Control Find(string name) => form.Controls.Find(name, true)[0];

        void Initial()
        {
            File.WriteAllText(Path.Combine(data, "DevPowerControl.txt"), "LAN on\nWLAN off\nCamera on\nFingerprint_Reader_USB off\n");
            ((Button)Find("btnInitial")).PerformClick();
        }

        /// <summary>
        /// Reads tbStatus right after setting the text, so the form must refresh it synchronously
        /// on the change.
        /// </summary>
        string Look(string index)
        {
            Find("tbIndex").Text = index;
            return Find("tbStatus").Text;
        }

        [Fact]
        public void InitialEnablesTheDevicesAndShowsTheirCount()
        {
            Initial();
            Assert.Equal("Device Index (1~4)", Find("lbIndex").Text);
            Assert.True(Find("groupBox1").Enabled);
            Assert.Equal("Initialized", Find("btnInitial").Text);
            Assert.False(Find("btnInitial").Enabled);
        }

        [Fact]
        public void InitialThatFailsChangesNothingAndCanBeTriedAgain()
        {
            ((Button)Find("btnInitial")).PerformClick();
            // With no data file, the failed click leaves the label unchanged and the device group
            // disabled.
            Assert.Equal("Device Index  (1~50):", Find("lbIndex").Text);
            Assert.False(Find("groupBox1").Enabled);
            Assert.True(Find("btnInitial").Enabled);
            Initial();
            Assert.Equal("Initialized", Find("btnInitial").Text);
        }

        [Fact]
        public void AnIndexFromOneShowsItsDeviceAndTextOrAnIndexWithNoDeviceShowsNA()
        {
            Initial();
            Assert.Equal("Off", Look("2"));
            Assert.Equal("WLAN", Find("lbStatus").Text);
            Assert.Equal("On", Look("1"));
            Assert.Equal("LAN", Find("lbStatus").Text);
            Assert.Equal("Off", Look("4"));
            Assert.Equal("Fingerprint_Reader_USB", Find("lbStatus").Text);
            // A non-number, an index past the end and zero all give NA, so indexes count from one.
            Assert.Equal("NA", Look("x"));
            Assert.Equal("NA", Look("5"));
            Assert.Equal("NA", Look("0"));
        }

        [Fact]
        public void SwitchPowerTogglesTheDeviceAndANewLookUpSeesIt()
        {
            Initial();
            Look("3");
            ((Button)Find("btnSwitch")).PerformClick();
            Assert.Equal("Off", Find("tbStatus").Text);
            // Clearing first makes the next Look a real text change, because setting "3" again
            // would not change Text.
            Look("");
            Assert.Equal("Off", Look("3"));
            ((Button)Find("btnSwitch")).PerformClick();
            Assert.Equal("On", Look("3"));
            // With no device at this index, the switch leaves NA.
            Look("9");
            ((Button)Find("btnSwitch")).PerformClick();
            Assert.Equal("NA", Find("tbStatus").Text);
        }
    }
}
