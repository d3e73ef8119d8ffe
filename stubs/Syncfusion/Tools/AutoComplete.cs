// Stand-in for Syncfusion's AutoComplete component (Syncfusion.Windows.Forms.Tools): remembers what was typed
// in the text boxes given to SetAutoComplete and offers it again there, through the TextBox's own auto-complete.
namespace Syncfusion.Windows.Forms.Tools
{
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.IO;
	using System.Windows.Forms;

	/// <summary>How the remembered entries are offered: the designer gives the values of WinForms' AutoCompleteMode.</summary>
	public enum AutoCompleteModes
	{
	}

	public class AutoComplete : Component, ISupportInitialize
	{
		private readonly Dictionary<TextBox, AutoCompleteStringCollection> entries = new Dictionary<TextBox, AutoCompleteStringCollection>();

		public string AccessibleDescription { get; set; }
		public string AccessibleName { get; set; }
		public AccessibleRole AccessibleRole { get; set; }
		public bool AdjustHeightToItemCount { get; set; }
		/// <summary>Add what was typed when the box is left.</summary>
		public bool AutoAddItem { get; set; } = true;
		/// <summary>Keep the entries between runs, in a file under the user's application data.</summary>
		public bool AutoSerialize { get; set; }
		public string CategoryName { get; set; } = "";
		public Form ParentForm { get; set; }
		public int PreferredHeight { get; set; }

		public void SetAutoComplete(Control control, AutoCompleteModes mode)
		{
			TextBox box = control as TextBox;
			if (box == null) return;
			AutoCompleteStringCollection items;
			if (!entries.TryGetValue(box, out items))
			{
				items = new AutoCompleteStringCollection();
				entries[box] = items;
				box.Validated += delegate { Remember(box); };
			}
			box.AutoCompleteCustomSource = items;
			box.AutoCompleteSource = AutoCompleteSource.CustomSource;
			box.AutoCompleteMode = (AutoCompleteMode)mode;
		}

		private void Remember(TextBox box)
		{
			AutoCompleteStringCollection items = entries[box];
			if (!AutoAddItem || box.Text.Length == 0 || items.Contains(box.Text)) return;
			items.Add(box.Text);
			if (!AutoSerialize) return;
			Directory.CreateDirectory(Path.GetDirectoryName(StoreFile(box)));
			File.AppendAllText(StoreFile(box), box.Text.Replace("\r", " ").Replace("\n", " ") + Environment.NewLine);
		}

		private string StoreFile(TextBox box)
		{
			string sOwner = CategoryName.Length > 0 ? CategoryName : ParentForm != null ? ParentForm.Name : "";
			return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "AutoComplete"), sOwner + "." + box.Name + ".txt");
		}

		void ISupportInitialize.BeginInit()
		{
		}

		/// <summary>Reads back the kept entries once the designer has set AutoSerialize.</summary>
		void ISupportInitialize.EndInit()
		{
			if (!AutoSerialize) return;
			foreach (KeyValuePair<TextBox, AutoCompleteStringCollection> pair in entries)
				if (File.Exists(StoreFile(pair.Key))) pair.Value.AddRange(File.ReadAllLines(StoreFile(pair.Key)));
		}
	}
}
