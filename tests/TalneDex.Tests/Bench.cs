using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

// One window and one adapter at a time: Windows Forms and the module's globals are shared.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TalneDex.Tests
{
    /// <summary>
    /// The program's window on the adapter stand-in (stubs/elm327.py) with a scenario from
    /// tests/TalneDex.Tests/scenarios, connected through ComboBox1 as a user connects it.
    /// </summary>
    public sealed class Bench : IDisposable
    {
        private static int count;
        private readonly Process stub;
        private readonly string log = Path.GetTempFileName();
        private int mark;

        public static readonly string Root = FindRoot();
        public readonly Form1 Form;
        public readonly string Port;

        public Bench(string scenario, bool connect = true)
        {
            GlobalVariables.bike = 0;
            GlobalVariables.Model = null;
            GlobalVariables.jpl = false;
            GlobalVariables.Init = false;
            GlobalVariables.debug = "";
            GlobalVariables.Alivecount = 0;
            GlobalVariables.Cmd1 = "";
            Port = "/dev/ttyUSB-t" + Process.GetCurrentProcess().Id + "-" + ++count;
            string path = Path.Combine(Root, "tests", "TalneDex.Tests", "scenarios", scenario);
            stub = Process.Start(new ProcessStartInfo("python3",
                $"\"{Path.Combine(Root, "stubs", "elm327.py")}\" \"{path}\" --link {Port} --log \"{log}\"")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
            });
            stub.StandardOutput.ReadLine();
            Form = new Form1();
            Form.Show();
            if (connect)
            {
                Form.ComboBox1.SelectedItem = Port;
                Mark();
            }
        }

        /// <summary>The lines the stand-in received since the last Mark.</summary>
        public string[] Sent
        {
            get { return File.ReadAllLines(log).Skip(mark).ToArray(); }
        }

        public void Mark()
        {
            mark = File.ReadAllLines(log).Length;
        }

        /// <summary>
        /// Runs act with the stand-in stopped, as an adapter that does not answer, then lets it
        /// read and log what was sent meanwhile.
        /// </summary>
        public void Silent(Action act)
        {
            Process.Start("kill", "-STOP " + stub.Id).WaitForExit();
            try
            {
                act();
            }
            finally
            {
                Process.Start("kill", "-CONT " + stub.Id).WaitForExit();
                System.Threading.Thread.Sleep(500);
            }
        }

        /// <summary>Opens page index of TabControl1 as a click on its tab does.</summary>
        public void Tab(int index)
        {
            Form.TabControl1.SelectedIndex = index;
            Call("TabControl1_Click");
        }

        /// <summary>Runs a private member of the form, as the form's own code runs it.</summary>
        public object Call(string member, params object[] args)
        {
            MethodInfo m = typeof(Form1).GetMethod(member, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public);
            if (m.GetParameters().Length == 2 && args.Length == 0)
            {
                args = new object[] { null, EventArgs.Empty };
            }
            try
            {
                return m.Invoke(Form, args);
            }
            catch (TargetInvocationException e)
            {
                throw e.InnerException;
            }
        }

        /// <summary>
        /// Runs act and answers each message box it shows with answer; returns their texts.
        /// </summary>
        public static List<string> Answer(DialogResult answer, Action act)
        {
            var seen = new List<string>();
            using (var timer = new System.Windows.Forms.Timer { Interval = 50 })
            {
                timer.Tick += (s, e) =>
                {
                    foreach (Form f in Application.OpenForms.Cast<Form>().ToArray())
                    {
                        FieldInfo text = f.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic);
                        if (text != null && f.Visible)
                        {
                            seen.Add((string)text.GetValue(f));
                            f.DialogResult = answer;
                        }
                    }
                };
                timer.Start();
                act();
            }
            return seen;
        }

        public void Dispose()
        {
            Form.Dispose();
            if (!stub.HasExited)
            {
                stub.Kill();
            }
            stub.WaitForExit();
            File.Delete(log);
            File.Delete(Port);
        }

        private static string FindRoot()
        {
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            while (!File.Exists(Path.Combine(dir, "stubs", "elm327.py")))
            {
                dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar));
            }
            return dir;
        }
    }
}
