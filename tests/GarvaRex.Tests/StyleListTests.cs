/*
 * Checks StyleList through its public members: JoinedList joins entries with commas, writes a null
 * entry as nothing and gives an empty string for an empty list, ToString matches it, and ToArray
 * returns an array whose changes don't reach the list.
 */
using GarvaRex.Netrix.UserInterface.StyleParser;
using Xunit;

namespace GarvaRex.Tests
{
    public class StyleListTests
    {
        [Fact]
        public void JoinedListOfAnEmptyListIsEmpty()
        {
            Assert.Equal("", new StyleList().JoinedList);
        }

        [Fact]
        public void JoinedListWritesANullEntryAsEmpty()
        {
            StyleList list = new StyleList();
            list.AddRange(new[] { "Arial", null, "Serif" });

            Assert.Equal("Arial,,Serif", list.JoinedList);
            Assert.Equal(list.JoinedList, list.ToString());
        }

        [Fact]
        public void ToArrayGivesACopyThatLeavesTheListUntouched()
        {
            StyleList list = new StyleList();
            list.AddRange(new[] { "Arial", "Serif" });

            string[] copy = list.ToArray();
            // Overwriting the copy's first entry must leave list[0] as Arial, so ToArray cannot
            // hand back the list's own storage.
            copy[0] = "Courier";

            Assert.Equal("Arial", list[0]);
            Assert.Equal(new[] { "Arial", "Serif" }, list.ToArray());
        }
    }
}
