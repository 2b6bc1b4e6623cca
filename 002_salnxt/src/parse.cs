/*
 * Classifies a question by the first question word it finds, checked in a fixed order, and returns
 * that word in lowercase, or the input unchanged when none appears.
 */
using System;

namespace salnxt 
{
  public static class parse {
    public static string typeofq(string x) {
        // Plain substring tests mean order settles ties: "Where, and who?" yields "who", and
        // "somewhat" yields "what".
        if (x.Contains("what") || x.Contains("What")) {
          return "what";
        } else if (x.Contains("who") || x.Contains("Who")) {
          return "who";
        } else if (x.Contains("when") || x.Contains("When")) {
          return "when";
        } else if (x.Contains("where") || x.Contains("Where")) {
          return "where";
        } else if (x.Contains("how") || x.Contains("How")) {
          return "how";
        } else {
          return x;
        }
    }
  }
}
