using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Windows.Forms;

namespace PcSysInfoTests
{
	/// <summary>
	/// Runs test code on one UI thread and drives the modal dialogs it opens: each queued step runs
	/// on the next modal form of its type once that form is shown.
	/// </summary>
	internal static class Dialogs
	{
		private static readonly BlockingCollection<Action> Work = new BlockingCollection<Action>();
		private static readonly Queue<Tuple<string, Action<Form>>> Steps = new Queue<Tuple<string, Action<Form>>>();
		internal static readonly List<string> Messages = new List<string>();

		static Dialogs()
		{
			var t = new Thread(() =>
			{
				var watch = new System.Windows.Forms.Timer { Interval = 50, Enabled = true };
				watch.Tick += (s, e) => Step();
				foreach (var a in Work.GetConsumingEnumerable()) a();
			});
			t.IsBackground = true;
			t.SetApartmentState(ApartmentState.STA);
			t.Start();
		}

		internal static void Run(Action code)
		{
			Exception failure = null;
			using (var done = new ManualResetEventSlim())
			{
				Work.Add(() =>
				{
					try { code(); } catch (Exception ex) { failure = ex; }
					Steps.Clear();
					foreach (Form f in Application.OpenForms.Cast<Form>().ToList()) f.Dispose();
					done.Set();
				});
				if (!done.Wait(60000)) throw new TimeoutException("UI code did not finish");
			}
			if (failure != null) throw new Exception(failure.Message, failure);
		}

		/// <summary>Queues a step for the next modal form of type T (a message box: "MessageBoxForm").</summary>
		internal static void Then<T>(Action<T> step) where T : Form
		{
			Steps.Enqueue(Tuple.Create(typeof(T).Name, (Action<Form>)(f => step((T)f))));
		}

		internal static void ThenMessage(DialogResult answer)
		{
			Steps.Enqueue(Tuple.Create("MessageBoxForm", (Action<Form>)(f =>
			{
				Messages.Add(f.Controls.Count > 0 ? (string)f.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(f) : f.Text);
				f.DialogResult = answer;
			})));
		}

		private static void Step()
		{
			var top = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal && f.Visible);
			if (top == null || Steps.Count == 0 || top.GetType().Name != Steps.Peek().Item1) return;
			var step = Steps.Dequeue().Item2;
			// Run from the message loop, not inside the tick: Mono does not tick a timer again while
			// its handler runs, and the step may open the next modal dialog.
			top.BeginInvoke(step, top);
		}
	}
}
