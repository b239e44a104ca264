/*
 * Prints the Left, Right and both Mid slices of the first argument, taking the second argument as
 * position and the third as count, then prints DOT.
 */
using System;
using ACSClient;

class Program
{
    static void Main(string[] args)
    {
        string s = args[0];
        int i = int.Parse(args[1]), n = int.Parse(args[2]);
        Console.WriteLine(BasicStrings.Left(s, n));
        Console.WriteLine(BasicStrings.Right(s, n));
        Console.WriteLine(BasicStrings.Mid(s, i));
        Console.WriteLine(BasicStrings.Mid(s, i, n));
        Console.WriteLine(BasicStrings.DOT);
    }
}
