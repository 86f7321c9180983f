/*
 * Checks that cYishuvimAreas loads its settlement table only for one accepted string, and then
 * gives two views of it, sorted by name and by code.
 */
using cYishuvimAreas;
using Xunit;

public class YishuvimAreasTests
{
    [Fact]
    public void TheRightStringLoadsTheShippedTableSortedByNameAndByCode()
    {
        // This value loads the table; the second test shows any other value leaves both views
        // null.
        var areas = new cYishuvimAreas.cYishuvimAreas("sfjskjfs45395");
        Assert.True(areas.dvYishuvimNames.Count > 5);
        Assert.Equal(areas.dvYishuvimNames.Count, areas.dvYishuvimCodes.Count);
        Assert.Equal("שם", modYishuvimData.Yish_Name);
        Assert.Equal("מצב", modYishuvimData.Yish_State);
        Assert.Equal(modYishuvimData.Yish_Name, areas.dvYishuvimNames.Sort);
        Assert.Equal(modYishuvimData.Yish_Code, areas.dvYishuvimCodes.Sort);
        Assert.Equal("שדרות", areas.dvYishuvimCodes[areas.dvYishuvimCodes.Find("9")][modYishuvimData.Yish_Name]);
        // The area of a known settlement.
        int row = areas.dvYishuvimNames.Find("שדרות");
        Assert.Equal("עוטף עזה", areas.dvYishuvimNames[row][modYishuvimData.Yish_Area_Name]);
    }

    [Fact]
    public void AnyOtherStringLeavesTheTableUnloaded()
    {
        var areas = new cYishuvimAreas.cYishuvimAreas("x");
        Assert.Null(areas.dvYishuvimNames);
        Assert.Null(areas.dvYishuvimCodes);
    }
}
