/*
 * Reads two text files and aligns them into BothLines rows for a side-by-side view. Each TextFile
 * line keeps its original text and a stripped copy with tabs turned into spaces and space runs
 * collapsed. Matching uses only the stripped copy, so lines that differ only in spacing count as
 * identical. The constructor does all the work, and Combined returns the rows.
 */
using System;
using System.Collections;
using System.IO;

namespace FileCompareNetC
{
	public class TextCompare
	{
		#region store textfile
		public class TextFile
		{
			public ArrayList lines;
			public string	wholeFile="";
			public string	longestLine="";
			private int		longestStrippedLine=0;

			public void ReadFile(string filePath)
			{
				lines=new ArrayList();
				StreamReader strdr=new StreamReader(filePath);
				wholeFile=strdr.ReadToEnd();
				strdr.Close();
				strdr=null;

				StringReader strdr2=new StringReader(wholeFile);
				while(strdr2.Peek() > -1)
				{
					string tmp;
					Line line=new Line();

					line.original=strdr2.ReadLine();
					// For example, "a", a tab and two spaces, then "b" becomes "a b". Leading or
					// trailing whitespace is kept as a single space.
					tmp=line.original.Replace('\t',' ');
					while(tmp.IndexOf("  ")>-1)
					{
						string last;

						last=tmp;
						tmp=tmp.Replace("  "," ");
						if(tmp==last)
						{
							// nothing changed so string only has single spaces
							// so no infinite loop
							break;
						}
					}
					line.stripped=tmp;

					// The strict comparison keeps the first of equally long lines; length is
					// measured on the stripped text, but the original is reported.
					if(tmp.Length>longestStrippedLine)
					{
						longestStrippedLine=tmp.Length;
						longestLine=line.original;
					}
					lines.Add(line);
				}
				strdr2.Close();
				strdr2=null;
			}
		}
		#endregion

		TextFile[] textFiles;
		public string[] LongestLine;
		private ArrayList combined;

		public TextCompare(string filePath0,string filePath1)
		{
			LongestLine=new string[2];
			textFiles=new TextFile[2];

			textFiles[0]=new TextFile();
			textFiles[0].ReadFile(filePath0);
			// Equal path strings share one TextFile, so the file is read only once.
			if(filePath0==filePath1)
			{
				textFiles[1]=textFiles[0];
			}
			else
			{
				textFiles[1]=new TextFile();
				textFiles[1].ReadFile(filePath1);
			}
			LongestLine[1]=textFiles[1].longestLine;
			LongestLine[0]=textFiles[0].longestLine;

			//combine 2 files into 1

			combined=new ArrayList();
			BothLines single;
			int i;
			int lastFoundPtr;

			// Identical content gives equal line counts, so indexing the right file with the left
			// index stays in range.
			if(textFiles[0].wholeFile==textFiles[1].wholeFile)
			{
				// file identical - just read lines
				textFiles[0].wholeFile="";
				textFiles[1].wholeFile="";

				for(i=0;i<textFiles[0].lines.Count;i++)
				{
					single=new BothLines();
					single.leftLineNo=i+1;
					single.rightLineNo=i+1;

					single.left=((Line)textFiles[0].lines[i]).original;
					single.right=((Line)textFiles[1].lines[i]).original;

					single.leftLineChange=Line.LineChange.Identical;
					single.rightLineChange=Line.LineChange.Identical;

					combined.Add(single);
				}
			}
			else
			{
				textFiles[0].wholeFile="";
				textFiles[1].wholeFile="";

				// Greedy alignment: each left line is searched for in the right file only after
				// the last matched right line. For left A,B,C and right A,X,C: A matches right 0;
				// B is not found and becomes a left-only row; C is found at right 2, so X is first
				// emitted as a right-only row. The result is A|A, B|-, -|X, C|C.
				lastFoundPtr=-1;
				for(i=0;i<textFiles[0].lines.Count;i++)
				{
					int foundPtr;

					single=new BothLines();
					Line line=(Line)textFiles[0].lines[i];
					foundPtr=FindLine(lastFoundPtr+1,line.stripped);
					if(foundPtr==-1)
					{
						// not found
						single.leftLineNo=i+1;
						// A left line absent from the rest of the right file is marked Added on
						// the left, with an empty Fill cell and number -1 on the right.
						single.leftLineChange=Line.LineChange.Added;
						single.left=line.original;
						single.rightLineNo=-1;
						single.rightLineChange=Line.LineChange.Fill;
						single.right="";

						combined.Add(single);
					}
					else if(foundPtr==lastFoundPtr+1)
					{
						// immediately found after previous
						single.leftLineNo=i+1;
						single.leftLineChange=Line.LineChange.Identical;
						single.left=line.original;
						single.rightLineNo=foundPtr+1;
						single.rightLineChange=Line.LineChange.Identical;
						single.right=((Line)textFiles[1].lines[foundPtr]).original;

						combined.Add(single);
						lastFoundPtr=lastFoundPtr+1;
					}
					else
					{
						// backup 1 and add all lines (up to found pointer) from file 2 up to found pointer
						// then add matching line from left file
						int j;
						// The skipped right lines become right-only rows. A new BothLines is made
						// after each add so every row is its own object, and the last one made
						// holds the matched pair.
						for(j=lastFoundPtr+1;j<foundPtr;j++)
						{
							single.leftLineNo=-1;
							single.leftLineChange=Line.LineChange.Fill;
							single.left="";
							single.rightLineNo=j+1;
							single.rightLineChange=Line.LineChange.Added;
							single.right=((Line)textFiles[1].lines[j]).original;
							combined.Add(single);

							single=new BothLines();
						}
						lastFoundPtr=foundPtr;
						single.leftLineNo=i+1;
						single.leftLineChange=Line.LineChange.Identical;
						single.left=line.original;
						single.rightLineNo=lastFoundPtr+1;
						single.rightLineChange=Line.LineChange.Identical;
						single.right=((Line)textFiles[1].lines[foundPtr]).original;
						combined.Add(single);
					}
				}
				// we don't need to match any more

				// add any remaining lines form file 2 
				for(i=lastFoundPtr+1;i<textFiles[1].lines.Count;i++)
				{
					// Right lines after the last match had no left counterpart and are appended as
					// right-only rows.
					single=new BothLines();
					single.leftLineNo=-1;
					single.leftLineChange=Line.LineChange.Fill;
					single.left="";
					single.rightLineNo=i+1;
					single.rightLineChange=Line.LineChange.Added;
					single.right=((Line)textFiles[1].lines[i]).original;
					combined.Add(single);
				}
			}
		}

		/// <summary>
		/// Returns the index of the first right-file line at or after lastPtr whose stripped text
		/// equals the given text, or -1.
		/// </summary>
		protected int FindLine(int lastPtr, string strippedLineStr)
		{
			int foundPtr=-1;
			int j;
			Line tstLine;

			for(j=lastPtr;j<textFiles[1].lines.Count;j++)
			{
				tstLine=(Line)textFiles[1].lines[j];
				if(tstLine.stripped==strippedLineStr)
				{
					foundPtr=j;
					break;
				}
			}

			return foundPtr;
		}

		public ArrayList Combined
		{
			get	{ return combined; }
		}
	}
}
