/*
 * Receives the button bar's events through the __ButtnBar interface and forwards each one to the
 * matching public delegate field. Each event method checks only its own delegate, so handlers can
 * be attached or removed per event in any order. The constructor starts every delegate at null, so
 * a new instance ignores all events until a delegate is assigned.
 */
using System.Runtime.InteropServices;
using VBRUN;
namespace FenroLin
{
   // event-sink helper class
   [ClassInterface(ClassInterfaceType.None)]
   internal sealed class __ButtnBar_SinkHelper : __ButtnBar
   {
      /// <summary>
      /// One delegate per event; setting a field back to null detaches that handler, because each
      /// method below checks for null before invoking.
      /// </summary>
      public __ButtnBar_TabRenamedEventHandler m_TabRenamedDelegate;
      public __ButtnBar_ScrollDownEventHandler m_ScrollDownDelegate;
      public __ButtnBar_ScrollUpEventHandler m_ScrollUpDelegate;
      public __ButtnBar_RightClickEventHandler m_RightClickDelegate;
      public __ButtnBar_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
      public __ButtnBar_OLEStartDragEventHandler m_OLEStartDragDelegate;
      public __ButtnBar_OLEDragOverEventHandler m_OLEDragOverDelegate;
      public __ButtnBar_OLEDragDropEventHandler m_OLEDragDropDelegate;
      public __ButtnBar_MouseDownEventHandler m_MouseDownDelegate;
      public __ButtnBar_MouseMoveEventHandler m_MouseMoveDelegate;
      public __ButtnBar_MouseOverEventHandler m_MouseOverDelegate;
      public __ButtnBar_ItemRenamedEventHandler m_ItemRenamedDelegate;
      public __ButtnBar_ClickEventHandler m_ClickDelegate;
      /// <summary>
      /// Starts at zero in the constructor; nothing in this class reads or changes it afterward.
      /// </summary>
      public int m_dwCookie;
      
      /// <summary>
      /// With no delegate set, the call returns at once and the event is dropped without error.
      /// </summary>
      public void TabRenamed(short a)
      {
         if (m_TabRenamedDelegate != null) m_TabRenamedDelegate(a);
         else return;
      }

      public void ScrollDown(short a)
      {
         if (m_ScrollDownDelegate != null) m_ScrollDownDelegate(a);
         else return;
      }

      public void ScrollUp(short a)
      {
         if (m_ScrollUpDelegate != null) m_ScrollUpDelegate(a);
         else return;
      }

      public void RightClick(short a, short b)
      {
         if (m_RightClickDelegate != null) m_RightClickDelegate(a, b);
         else return;
      }

      /// <summary>
      /// Arguments passed by ref reach the delegate by reference, so a handler's writes to them are
      /// seen by whoever raised the event.
      /// </summary>
      public void OLECompleteDrag(short a, short b, ref int c)
      {
         if (m_OLECompleteDragDelegate != null) m_OLECompleteDragDelegate(a, b, ref c);
         else return;
      }

      public void OLEStartDrag(short a, short b, ref DataObject c, ref int d)
      {
         if (m_OLEStartDragDelegate != null) m_OLEStartDragDelegate(a, b, ref c, ref d);
         else return;
      }

      /// <summary>
      /// Of the nine arguments only c and d are by ref, so a handler can change those two and none
      /// of the trailing shorts or floats.
      /// </summary>
      public void OLEDragOver(short a, short b, ref DataObject c, ref int d, short e, short f, float g, float h, short i)
      {
         if (m_OLEDragOverDelegate != null) m_OLEDragOverDelegate(a, b, ref c, ref d, e, f, g, h, i);
         else return;
      }

      public void OLEDragDrop(short a, short b, ref DataObject c, ref int d, short e, short f, float g, float h)
      {
         if (m_OLEDragDropDelegate != null) m_OLEDragDropDelegate(a, b, ref c, ref d, e, f, g, h);
         else return;
      }

      /// <summary>
      /// All four trailing arguments are by ref here, unlike Click and MouseOver, which pass two
      /// shorts by value.
      /// </summary>
      public void MouseDown(short a, short b, ref short c, ref short d, ref float e, ref float f)
      {
         if (m_MouseDownDelegate != null) m_MouseDownDelegate(a, b, ref c, ref d, ref e, ref f);
         else return;
      }

      public void MouseMove(short a, short b, ref short c, ref short d, ref float e, ref float f)
      {
         if (m_MouseMoveDelegate != null) m_MouseMoveDelegate(a, b, ref c, ref d, ref e, ref f);
         else return;
      }

      public void MouseOver(short a, short b)
      {
         if (m_MouseOverDelegate != null) m_MouseOverDelegate(a, b);
         else return;
      }

      public void ItemRenamed(short a, short b)
      {
         if (m_ItemRenamedDelegate != null) m_ItemRenamedDelegate(a, b);
         else return;
      }

      public void Click(short a, short b)
      {
         if (m_ClickDelegate != null) m_ClickDelegate(a, b);
         else return;
      }

      /// <summary>
      /// The explicit null and zero assignments give the same values the fields would take by
      /// default.
      /// </summary>
      internal __ButtnBar_SinkHelper()
      {
         m_dwCookie = 0;
         m_TabRenamedDelegate = null;
         m_ScrollDownDelegate = null;
         m_ScrollUpDelegate = null;
         m_RightClickDelegate = null;
         m_OLECompleteDragDelegate = null;
         m_OLEStartDragDelegate = null;
         m_OLEDragOverDelegate = null;
         m_OLEDragDropDelegate = null;
         m_MouseDownDelegate = null;
         m_MouseMoveDelegate = null;
         m_MouseOverDelegate = null;
         m_ItemRenamedDelegate = null;
         m_ClickDelegate = null;
      }
   }
   
    
}
