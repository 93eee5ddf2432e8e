/*
 * Serializable data shapes: a container holding one list of items, each pairing an integer id with
 * display text.
 */
using System;
using System.Collections.Generic;

namespace EvsaRen
{
   [Serializable]
  public  class ListItemsContainer
    {
      /// <summary>
      /// Starts as null, because nothing here creates the list.
      /// </summary>
      public List<ListItem> Liste { get; set; }

    }
   [Serializable]
   public class ListItem
   {
       public int Id { get; set; }
       public string DisplayText { get; set; }
   }
}
