using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace Kakuro.Tests
{
	/// <summary>Drives Form1 as a player would: menu items, cell menus and the dialogs they open.</summary>
	static class Ui
	{
		const BindingFlags All = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.Static;
		public const string Dir = "/Program Files/Kakuro";

		static Ui()
		{
			// A fresh registry, so the run is a first start of the trial.
			string reg = Path.Combine(Path.GetTempPath(), "kakuro-cs-registry");
			if (Directory.Exists(reg)) Directory.Delete(reg, true);
			Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", reg);
		}

		public static object Get(object o, string name)
		{
			Type t = o as Type ?? o.GetType();
			for (; t != null; t = t.BaseType)
			{
				FieldInfo f = t.GetField(name, All);
				if (f != null) return f.GetValue(o is Type ? null : o);
			}
			throw new MissingFieldException(name);
		}

		public static void Set(Type t, string name, object value) { t.GetField(name, All).SetValue(null, value); }

		public static object Call(object o, string name, params object[] args)
		{
			Type t = o as Type ?? o.GetType();
			return t.GetMethod(name, All).Invoke(o is Type ? null : o, args);
		}

		public static void Click(Form f, string item) { ((MenuItem)Get(f, item)).PerformClick(); }

		/// <summary>Runs action; each modal dialog it opens, in turn, is handed to the next handler, which closes it.</summary>
		public static List<string> Dialogs(Action action, params Action<Form>[] handlers)
		{
			var seen = new List<Form>();
			var texts = new List<string>();
			var timer = new Timer { Interval = 50 };
			timer.Tick += (s, e) =>
			{
				Form dlg = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Modal && f.Visible && !seen.Contains(f));
				if (dlg == null) return;
				seen.Add(dlg);
				texts.Add(Text(dlg));
				if (seen.Count <= handlers.Length) handlers[seen.Count - 1](dlg);
				else dlg.Close();
			};
			timer.Start();
			try { action(); }
			finally { timer.Stop(); timer.Dispose(); }
			Assert.Equal(handlers.Length, seen.Count);
			return texts;
		}

		/// <summary>The caption, every control's text and every string field of a dialog.</summary>
		public static string Text(Control c)
		{
			var parts = new List<string> { c.Text };
			foreach (FieldInfo f in c.GetType().GetFields(BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.Instance))
				if (f.FieldType == typeof(string)) parts.Add((string)f.GetValue(c));
			foreach (Control child in c.Controls) parts.Add(Text(child));
			return string.Join("\n", parts.Where(p => p != null));
		}

		public static IEnumerable<T> Find<T>(Control c) where T : Control
		{
			foreach (Control child in c.Controls)
			{
				if (child is T) yield return (T)child;
				foreach (T t in Find<T>(child)) yield return t;
			}
		}

		public static void Press(Form f, string button)
		{
			Find<Button>(f).First(b => b.Text.Replace("&", "") == button).PerformClick();
		}

		public static void Ok(Form f) { Press(f, "OK"); }

		/// <summary>Starts the program; the trial notice is closed with OK. Returns the notice.</summary>
		public static Form1 Start(out string notice)
		{
			var form = new Form1();
			notice = Dialogs(() => { form.Show(); Application.DoEvents(); }, Ok)[0];
			return form;
		}

		public static Form1 Start() { string notice; return Start(out notice); }

		public static InfoCell[] Cells(Form f) { return f.Controls.OfType<InfoCell>().ToArray(); }

		/// <summary>Opens the cell's menu and clicks the item with this text.</summary>
		public static void Choose(InfoCell cell, string text)
		{
			Call(cell.ContextMenu, "OnPopup", EventArgs.Empty);
			cell.ContextMenu.MenuItems.Cast<MenuItem>().First(m => m.Text == text).PerformClick();
		}

		public static string Offered(InfoCell cell)
		{
			Call(cell.ContextMenu, "OnPopup", EventArgs.Empty);
			return string.Join(",", cell.ContextMenu.MenuItems.Cast<MenuItem>().Select(m => m.Text));
		}

		/// <summary>Fills a file dialog's name box with path and confirms it.</summary>
		public static Action<Form> FileName(string path, string button)
		{
			return f =>
			{
				Find<ComboBox>(f).First(c => c.DropDownStyle == ComboBoxStyle.DropDown).Text = path;
				Press(f, button);
			};
		}
	}
}
