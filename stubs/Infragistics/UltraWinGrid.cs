// Stand-in for the Infragistics control suite (Infragistics.Win.UltraWinGrid): not the suite, only the
// members this project calls, the grid doing the work of a DataGridView.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>A data grid whose rows take their font size from DisplayLayout.Override.RowAreaAppearance.</summary>
	public class UltraGrid : DataGridView
	{
		public UltraGrid()
		{
			DisplayLayout = new UltraGridLayout();
			ActiveRowScrollRegion = new RowScrollRegion(this);
			DisplayLayout.Override.RowAreaAppearance.Changed += OnRowAreaAppearanceChanged;
		}

		public UltraGridLayout DisplayLayout { get; }

		public RowScrollRegion ActiveRowScrollRegion { get; }

		private void OnRowAreaAppearanceChanged(object sender, System.EventArgs e)
		{
			float size = DisplayLayout.Override.RowAreaAppearance.FontData.SizeInPoints;
			if (size > 0) RowsDefaultCellStyle.Font = new Font(Font.FontFamily, size);
		}
	}

	public class UltraGridLayout
	{
		public UltraGridOverride Override { get; } = new UltraGridOverride();
	}

	public class UltraGridOverride
	{
		public Appearance RowAreaAppearance { get; } = new Appearance();
	}

	/// <summary>The part of the grid the rows scroll in.</summary>
	public class RowScrollRegion
	{
		private readonly UltraGrid grid;

		internal RowScrollRegion(UltraGrid grid)
		{
			this.grid = grid;
		}

		/// <summary>The width the rows are shown in.</summary>
		public int Width { get { return grid.DisplayRectangle.Width; } }

		/// <summary>The widths of the shown columns from <paramref name="column"/> on, added up.</summary>
		public int WidthFromCol(int column)
		{
			int width = 0;
			for (int i = column; i < grid.Columns.Count; i++)
				if (grid.Columns[i].Visible) width += grid.Columns[i].Width;
			return width;
		}
	}

	public class UltraGridColumn
	{
		public UltraGridHeader Header { get; } = new UltraGridHeader();

		public Appearance CellAppearance { get; set; } = new Appearance();
	}

	public class UltraGridHeader { }

	public class RowUIElement : UIElement { }

	public class CellUIElement : UIElement { }

	public class ColumnHeaderUIElement : UIElement
	{
		public UltraGridColumn Column { get; set; }
	}

	public class UltraCombo : ComboBox { }
}

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	public class UltraGridExcelExporter : System.ComponentModel.Component { }
}
