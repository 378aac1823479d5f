// Stand-in for the Infragistics control suite (Infragistics.Win.UltraWinToolbars): not the suite, only the
// members this project calls: a manager that holds toolbars and tools by key.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	/// <summary>Holds a form's toolbars and tools, each found by its key.</summary>
	public class UltraToolbarsManager : Component
	{
		public UltraToolbarsManager()
		{
			Toolbars = new ToolbarsCollection(this);
		}

		public ToolbarsCollection Toolbars { get; }

		public ToolsCollection Tools { get; } = new ToolsCollection();
	}

	/// <summary>A manager's toolbars by key; a toolbar added here knows its manager.</summary>
	public class ToolbarsCollection : KeyedCollection<string, UltraToolbar>
	{
		private readonly UltraToolbarsManager manager;

		internal ToolbarsCollection(UltraToolbarsManager manager)
		{
			this.manager = manager;
		}

		protected override string GetKeyForItem(UltraToolbar item) { return item.Key; }

		protected override void InsertItem(int index, UltraToolbar item)
		{
			item.ToolbarsManager = manager;
			base.InsertItem(index, item);
		}
	}

	public class ToolsCollection : KeyedCollection<string, ToolBase>
	{
		protected override string GetKeyForItem(ToolBase item) { return item.Key; }
	}

	public class UltraToolbar
	{
		public UltraToolbar(string key)
		{
			Key = key;
		}

		public string Key { get; }

		public UltraToolbarsManager ToolbarsManager { get; internal set; }

		public ToolsCollection Tools { get; } = new ToolsCollection();
	}

	public class ToolBase
	{
		public ToolBase(string key)
		{
			Key = key;
		}

		public string Key { get; }

		public SharedProps SharedProps { get; } = new SharedProps();
	}

	public class SharedProps
	{
		public int Width { get; set; }
	}

	public class ButtonToolBase : ToolBase
	{
		public ButtonToolBase(string key) : base(key) { }

		public Appearance Appearance { get; } = new Appearance();
	}

	public class UltraToolbarsDockArea : Panel { }

	public class BeforeToolDropdownEventArgs : CancelEventArgs
	{
		public BeforeToolDropdownEventArgs(ToolBase tool)
		{
			Tool = tool;
		}

		public ToolBase Tool { get; }
	}
}
