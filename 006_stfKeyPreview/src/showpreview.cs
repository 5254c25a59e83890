/*
 * Loads list files through a shared StackMasterlist and turns each key's layout fields into a
 * display width. StackDocKind and StackKeyWordLayout read a file into lines only when it exists;
 * getKeyWidth then picks one of three width calculators from the key type and input mode. All
 * results go back through ref object parameters, so outputs stay unchanged when a file is missing,
 * no row matches or the type is unknown.
 */
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace stfKeyPreview
{
	
	
	public class showpreview
	{
		/// <summary>
		/// Reads list files into string lists for both loading methods; it is created once in the
		/// constructor and reused.
		/// </summary>
		public StackMasterlist.StackMasterlist Master;
		
		private string copyright;
		
		public showpreview()
		{
			this.Master = new StackMasterlist.StackMasterlist();
			this.copyright = "copyright Example Systems";
		}
		
		/// <summary>
		/// The file is read only if it exists. DocKindlist must hold a List&lt;string&gt; or null,
		/// since it is cast directly, and the list from StackDBlist is written back into it.
		/// </summary>
		public void StackDocKind(object DocKindFilePath, ref object DocKindlist)
		{
			if ((System.IO.File.Exists(Conversions.ToString(DocKindFilePath))))
			{
				StackMasterlist.StackMasterlist argMaster = this.Master;
				string argFileName = Conversions.ToString(DocKindFilePath);
				List<string> writelist = (List<string>) (DocKindlist);
				argMaster.StackDBlist(argFileName, ref writelist);
				DocKindlist = writelist;
			}
		}
		
		/// <summary>
		/// Rows are comma-separated, and only rows with exactly seven fields count. The first row
		/// whose field 0 equals KeyItem fills the six outputs, and the search stops there.
		/// </summary>
		public void StackKeyWordLayout(object KeyLayoutfile, object KeyItem, ref object KeyDsp, ref object KeyName, ref object KeyType, ref object KeyChr, ref object KeyimeMode, ref object KeyAlign)
		{
			List<string> list = new List<string>();
			
			if (!(System.IO.File.Exists(Conversions.ToString(KeyLayoutfile))))
			{
				return;
			}
			this.Master.StackDBlist(Conversions.ToString(KeyLayoutfile), ref list);
			
			checked
			{
				int sindex = 0;
				int eindex = list.Count - 1;
				while (sindex <= eindex)
				{
					string[] strData = list[sindex].Split(new char[]{','});
					if ((strData.Length == 7))
					{
						// This is a binary, case-sensitive comparison, because the text-compare
						// flag is false.
						if (Operators.ConditionalCompareObjectEqual(KeyItem, strData[0], false))
						{
							KeyDsp = strData[1];
							KeyName = strData[2];
							KeyType = strData[3];
							KeyChr = strData[4];
							KeyimeMode = strData[5];
							KeyAlign = strData[6];
							break;
						}
					}
					sindex++;
				}
			}
			
		}
		
		/// <summary>
		/// Types T and L use the numeric width when KeyimeMode is D and the full-text width
		/// otherwise. N always uses numeric, K uses money, and any other type leaves KeyWidth as it
		/// was.
		/// </summary>
		public void getKeyWidth(object KeyItem, object KeyType, object KeyChr, object KeyimeMode, ref object KeyWidth)
		{
			object KeyData = KeyType;
			if (Conversions.ToBoolean(Operators.CompareObjectEqual(KeyData, "T", false)) || Conversions.ToBoolean(Operators.CompareObjectEqual(KeyData, "L", false)))
			{
				checked
				{
					if (Operators.ConditionalCompareObjectEqual(KeyimeMode, "D", false))
					{
						this.CalKeyWidthNumeric(RuntimeHelpers.GetObjectValue(KeyChr), ref KeyWidth);
					}
					else
					{
						this.CalKeyWidthFullText(RuntimeHelpers.GetObjectValue(KeyChr), ref KeyWidth);
					}
				}
				return;
			}
			
			if (Operators.ConditionalCompareObjectEqual(KeyData, "N", false))
			{
				this.CalKeyWidthNumeric(RuntimeHelpers.GetObjectValue(KeyChr), ref KeyWidth);
				return;
			}
			
			if (Operators.ConditionalCompareObjectEqual(KeyData, "K", false))
			{
				this.CalKeyWidthmoney(RuntimeHelpers.GetObjectValue(KeyChr), ref KeyWidth);
			}
		}
		
		/// <summary>
		/// A length that fails to parse or overflows leaves the preset 146. Lengths from 1 to 15
		/// give 14 per character plus 6, so 5 gives 76. Zero gives 146, 16 to 19 step by 14 from
		/// 216, and any other value, including a negative one, gives 272.
		/// </summary>
		public void CalKeyWidthFullText(object KeyChr, ref object KeyWidth)
		{
			KeyWidth = 146;
			
			checked
			{
				try
				{
					int len = int.Parse(Conversions.ToString(KeyChr));
					
					if (len > 0 & len < 16)
					{
						KeyWidth = (len - 1) * 14 + 20;
					}
					else
					{
						
						switch (len)
						{
							case 0:
							KeyWidth = 146;
							break;
							case 16:
							KeyWidth = 216;
							break;
							case 17:
							KeyWidth = 230;
							break;
							case 18:
							KeyWidth = 244;
							break;
							case 19:
							KeyWidth = 258;
							break;
							default:
							KeyWidth = 272;
							break;
						}
					}
					
				}
				catch (Exception exception1)
				{
					ProjectData.SetProjectError(exception1);
					Exception exception = exception1;
					ProjectData.ClearProjectError();
				}
			}
			
		}
		
		/// <summary>
		/// The base is 7 per character plus 13, so 10 gives 83 + 7 = 90. Lengths 15 to 22 add 14,
		/// so 22 gives 181. Length 23 is fixed at 195, anything above is 202, and a parse failure
		/// leaves 146.
		/// </summary>
		public void CalKeyWidthNumeric(object KeyChr, ref object KeyWidth)
		{
			KeyWidth = 146;
			
			checked
			{
				try
				{
					int len = int.Parse(Conversions.ToString(KeyChr));
					KeyWidth = (len - 1) * 7 + 20;
					if (len >= 8 & len <= 14)
					{
						KeyWidth = Operators.AddObject(KeyWidth, 7);
					}
					if (len >= 15 & len <= 22)
					{
						KeyWidth = Operators.AddObject(KeyWidth, 14);
					}
					if ((len == 23))
					{
						KeyWidth = 195;
					}
					if (len > 23)
					{
						KeyWidth = 202;
					}
					
				}
				catch (Exception exception1)
				{
					ProjectData.SetProjectError(exception1);
					Exception exception = exception1;
					ProjectData.ClearProjectError();
				}
			}
			
		}
		
		/// <summary>
		/// The preset 111 is also the value for 12 and is kept when parsing fails. Each step adds
		/// 7, with an extra 7 at 4, 7 and 14, and values above 18 or below 0 give 160.
		/// </summary>
		public void CalKeyWidthmoney(object KeyChr, ref object KeyWidth)
		{
			KeyWidth = 111;	// 省略値12
			try
			{
				switch (int.Parse(Conversions.ToString(KeyChr)))
				{
					case 0:
					KeyWidth = 0;
					break;
					case 1:
					KeyWidth = 20;
					break;
					case 2:
					KeyWidth = 27;
					break;
					case 3:
					KeyWidth = 34;
					break;
					case 4:
					KeyWidth = 48;
					break;
					case 5:
					KeyWidth = 55;
					break;
					case 6:
					KeyWidth = 62;
					break;
					case 7:
					KeyWidth = 76;
					break;
					case 8:
					KeyWidth = 83;
					break;
					case 9:
					KeyWidth = 90;
					break;
					case 10:
					KeyWidth = 97;
					break;
					case 11:
					KeyWidth = 104;
					break;
					case 12:
					KeyWidth = 111;
					break;
					case 13:
					KeyWidth = 118;
					break;
					case 14:
					KeyWidth = 132;
					break;
					case 15:
					KeyWidth = 139;
					break;
					case 16:
					KeyWidth = 146;
					break;
					case 17:
					KeyWidth = 153;
					break;
					case 18:
					KeyWidth = 160;
					break;
					default:
					KeyWidth = 160;
					break;
				}
			}
			catch (Exception exception1)
			{
				ProjectData.SetProjectError(exception1);
				Exception exception = exception1;
				ProjectData.ClearProjectError();
			}
		}
		
}
}
