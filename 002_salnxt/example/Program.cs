// Each argument that is a whole number goes to smalltalker.asker, any other to parse.typeofq.
foreach (string arg in args)
{
    System.Console.WriteLine(int.TryParse(arg, out int n) ? salnxt.smalltalker.asker(n) : salnxt.parse.typeofq(arg));
}
