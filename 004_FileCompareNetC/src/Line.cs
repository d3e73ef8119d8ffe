/*
 * Data types for the comparison: a Line pairs original and stripped text, and a BothLines is one
 * side-by-side row whose empty side has number -1.
 */
namespace FileCompareNetC
{
	public class Line
	{
		public string original;
		public string stripped;

		#region Enums
		public enum LineChange
		{
			BlankLine=0,
			Identical=1,
			Added,		// line added to right 
			Deleted,	// line deleted from left
			Fill
		}
		#endregion
	}

	public class BothLines
	{
		public int				leftLineNo;
		public Line.LineChange	leftLineChange;
		public string			left;
		public int				rightLineNo;
		public Line.LineChange	rightLineChange;
		public string			right;
	}
}
