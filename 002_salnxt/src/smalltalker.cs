/*
 * Maps a number to a canned joke line: 1 and 2 each pick one, and any other value returns the
 * marker string "FAIL123".
 */
namespace salnxt {
  public static class smalltalker {
    public static string asker(int x) {
      if (x == 1) {
        return "There are 10 types of people in this world. Those who understand binary and those who  don't.";
      } else if (x == 2) {
        return "There are 3 types of people in the world. Those who can count an those who can't.";
      } else {
        return "FAIL123";
      }
    }
  }
}
