/*
 * Script that references three library projects and prints both libraries' user names, the area
 * and circumference of two circles, and the strings from three test classes.
 */
#:project ../001_UserNameVB/src/UserNameVB.csproj
#:project ../002_Geometry/src/Geometry.csproj
#:project ../003_UserNameCS/src/UserNameCS.csproj
using Geometry;

Console.WriteLine($"UserNameVB: {new UserNameVB.UserName().GetUserName()}");
Console.WriteLine($"UserNameCS: {new UserNameCS.UserName().GetUserName()}");

// Radius 2 makes area and circumference both 4π, about 12.566.
var circle = new Circle(2.0);
Console.WriteLine($"Circle(2): area {circle.Area()}, circumference {circle.Circumference()}");
var unit = new CircleCOM();
Console.WriteLine($"CircleCOM(): area {unit.Area()}, circumference {unit.Circumference()}");

Console.WriteLine(new Test().a());
Console.WriteLine(new Test2().Test());
Console.WriteLine(new Test3().Test());
