using System;
using System.Collections.Specialized;

namespace GarvaRex.Netrix.UserInterface.StyleParser
{
	/// <summary>
	/// Summary description for StyleList.
	/// </summary>
	[Serializable]
	public class StyleList : StringCollection
	{
		#region Public Properties

		/// <summary>
		/// A joined list of all values separated by commas
		/// </summary>
		public string JoinedList
		{
			get
			{
				// Empty collection yields an empty array, so JoinedList is an empty string; null
				// entries copy as null and string.Join writes them as empty, e.g.
				// "Arial",null,"Serif" gives "Arial,,Serif".
				string[] arr = new string[this.Count];
				this.CopyTo(arr, 0);
				return string.Join(",", arr);
			}
		}
        #endregion

		#region Public Methods

		/// <summary>
		/// Get the joined list
		/// </summary>
		public override string ToString()
		{
			return this.JoinedList;
		}

		/// <summary>
		/// Converts the collection into a string array
		/// </summary>
		public string[] ToArray()
		{
			// Returns a new array each call, so changing it leaves the collection untouched.
			string[] arr = new string[this.Count];
			this.CopyTo(arr, 0);
			return arr;
		}

		#endregion
	}
}
