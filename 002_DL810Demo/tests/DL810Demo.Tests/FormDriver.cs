using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using ReaderA;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace DL810Demo.Tests
{
    /// <summary>
    /// Drives the real form as a user does: shows it, opens the reader's port with Auto, reaches the
    /// controls by their field names and clicks them. The port is closed again on Dispose, since the
    /// stand-in reader keeps its state for the whole test run.
    /// </summary>
    public sealed class FormDriver : IDisposable
    {
        public readonly frmDL810Demo Form = new frmDL810Demo();

        public FormDriver()
        {
            Form.Show();
            Click("btnOpenComPort");
        }

        public T Ctl<T>(string name)
        {
            return (T)typeof(frmDL810Demo).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(Form);
        }

        public ComboBox Combo(string name)
        {
            return Ctl<ComboBox>(name);
        }

        public string Text(string name)
        {
            return Ctl<Control>(name).Text;
        }

        public void SetText(string name, string value)
        {
            Ctl<Control>(name).Text = value;
        }

        public void Click(string name)
        {
            object control = Ctl<object>(name);
            control.GetType().GetMethod("PerformClick").Invoke(control, null);
        }

        public void ShowTab(string name)
        {
            Ctl<TabControl>("tabControl1").SelectedTab = Ctl<TabPage>(name);
        }

        public string Status(int panel = 0)
        {
            return Ctl<StatusBar>("StatusBar1").Panels[panel].Text;
        }

        /// <summary>Clicks a button that asks for confirmation, and answers the box with OK.</summary>
        public void ClickConfirmed(string name)
        {
            using (Timer answer = new Timer { Interval = 100 })
            {
                answer.Tick += (sender, e) =>
                {
                    Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Modal);
                    if (box != null)
                    {
                        answer.Stop();
                        box.DialogResult = DialogResult.OK;
                    }
                };
                answer.Start();
                Click(name);
            }
        }

        /// <summary>Lets the form's timers run until the condition holds, for at most five seconds.</summary>
        public bool WaitFor(Func<bool> condition)
        {
            DateTime until = DateTime.Now.AddSeconds(5);
            while (!condition() && DateTime.Now < until)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(20);
            }
            return condition();
        }

        /// <summary>Scans all tags and chooses the one of the given maker in the UID list.</summary>
        public void PickTag(string maker, string list = "cbUIDListforInfo", string scan = "btnNewInventoryScanNoAFI")
        {
            Click(scan);
            ComboBox uids = Combo(list);
            uids.SelectedItem = uids.Items.Cast<string>().First(uid => uid.EndsWith(maker + "E0"));
        }

        public void Dispose()
        {
            StaticClassReaderA.CloseSpecComPort(1);
            foreach (Form open in Application.OpenForms.Cast<Form>().ToList())
                open.Dispose();
        }
    }
}
