Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim MyListItem664 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem665 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem666 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem667 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem668 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem669 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem670 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem671 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem672 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem673 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem674 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem675 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem676 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem677 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem678 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem679 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem680 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem681 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem682 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem683 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem684 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem685 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem686 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem687 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem688 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem689 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem690 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem691 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem692 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem693 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem694 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem695 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem696 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem697 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem698 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem699 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem700 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem701 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem702 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem703 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem704 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem705 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem706 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem707 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem708 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem709 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem710 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem711 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem712 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem713 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem714 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem715 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem716 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem717 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem718 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem719 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem720 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem721 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem722 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem723 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem724 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem725 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem726 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem727 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem728 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem729 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem730 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem731 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem732 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem733 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem734 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem735 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem736 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem737 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem738 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem739 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem740 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem741 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem742 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem743 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem744 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem745 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem746 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem747 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem748 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem749 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem750 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem751 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem752 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem753 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem754 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem755 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem756 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem757 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem758 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem759 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem760 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem761 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem762 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem763 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem764 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem765 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem766 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem767 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem768 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem769 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem770 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem771 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem772 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem773 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem774 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem775 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem776 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem777 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem778 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem779 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem780 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem781 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem782 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem783 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem784 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem785 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem786 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem787 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem788 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem789 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem790 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem791 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem792 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem793 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem794 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem795 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem796 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem797 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem798 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem799 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem800 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem801 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem802 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem803 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem804 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem805 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem806 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem807 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem808 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem809 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem810 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem811 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem812 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem813 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem814 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem815 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem816 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem817 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem818 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem819 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem820 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem821 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem822 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem823 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem824 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem825 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem826 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem827 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem828 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem829 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem830 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem831 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem832 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem833 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem834 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem835 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem836 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem837 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem838 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem839 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem840 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem841 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem842 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem843 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem844 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem845 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem846 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem847 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem848 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem849 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem850 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem851 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem852 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem853 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem854 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem855 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem856 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem857 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem858 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem859 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem860 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem861 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem862 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem863 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem864 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem865 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem866 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem867 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem868 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem869 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem870 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem871 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem872 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem873 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem874 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem875 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem876 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem877 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem878 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem879 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem880 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem881 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem882 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem883 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem884 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem885 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem886 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem887 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem888 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem889 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem890 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem891 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem892 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem893 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem894 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem895 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem896 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem897 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem898 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem899 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem900 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem901 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem902 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem903 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem904 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem905 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem906 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem907 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem908 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem909 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem910 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem911 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem912 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem913 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem914 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem915 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem916 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem917 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem918 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem919 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem920 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem921 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem922 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem923 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem924 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem925 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem926 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem927 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem928 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem929 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem930 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem931 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem932 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem933 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem934 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem935 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem936 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem937 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem938 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem939 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem940 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem941 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem942 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem943 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem944 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem945 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem946 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem947 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem948 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem949 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem950 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem951 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem952 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem953 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem954 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem955 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem956 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem957 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem958 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem959 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem960 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem961 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem962 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem963 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem964 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem965 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem966 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem967 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem968 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem969 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem970 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem971 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem972 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem973 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem974 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem975 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem976 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem977 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem978 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem979 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem980 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem981 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem982 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem983 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem984 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem985 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem986 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItem987 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Me.cbo_aufgaben.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_aufgaben.FormattingEnabled = True
        Me.cbo_aufgaben.Items.AddRange(New Object() {MyListItem664, MyListItem665, MyListItem666, MyListItem667, MyListItem668, MyListItem669, MyListItem670, MyListItem671, MyListItem672, MyListItem673, MyListItem674, MyListItem675, MyListItem676, MyListItem677, MyListItem678, MyListItem679, MyListItem680, MyListItem681, MyListItem682, MyListItem683, MyListItem684, MyListItem685, MyListItem686, MyListItem687, MyListItem688, MyListItem689, MyListItem690, MyListItem691, MyListItem692, MyListItem693, MyListItem694, MyListItem695, MyListItem696, MyListItem697, MyListItem698, MyListItem699, MyListItem700, MyListItem701, MyListItem702, MyListItem703, MyListItem704, MyListItem705, MyListItem706, MyListItem707, MyListItem708, MyListItem709, MyListItem710, MyListItem711, MyListItem712, MyListItem713, MyListItem714, MyListItem715, MyListItem716, MyListItem717})
        Me.cbo_aufgaben.Location = New System.Drawing.Point(0, 0)
        Me.cbo_aufgaben.Name = "cbo_aufgaben"
        Me.cbo_aufgaben.PopupListHeight = 200
        Me.cbo_aufgaben.Size = New System.Drawing.Size(274, 27)
        Me.cbo_aufgaben.TabIndex = 3
        '
        'btn_customerhelp
        '
        Me.btn_customerhelp.BackColor = System.Drawing.SystemColors.Control
        Me.btn_customerhelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_customerhelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_customerhelp.Location = New System.Drawing.Point(558, 593)
        Me.btn_customerhelp.Name = "btn_customerhelp"
        Me.btn_customerhelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn_customerhelp.Size = New System.Drawing.Size(83, 23)
        Me.btn_customerhelp.TabIndex = 2003
        Me.btn_customerhelp.Tag = "108"
        Me.btn_customerhelp.UseVisualStyleBackColor = False
        Me.btn_customerhelp.Visible = False
        '
        'pnl_pdf
        '
        Me.pnl_pdf.Controls.Add(Me.lbl_bereich)
        Me.pnl_pdf.Controls.Add(Me.lbl_opt)
        Me.pnl_pdf.Controls.Add(Me.lbl_saveunt)
        Me.pnl_pdf.Controls.Add(Me.cbo_wasver)
        Me.pnl_pdf.Controls.Add(Me.nupd_to)
        Me.pnl_pdf.Controls.Add(Me.nupd_from)
        Me.pnl_pdf.Controls.Add(Me.lbl_pdfto)
        Me.pnl_pdf.Controls.Add(Me.lbl_pdffrom)
        Me.pnl_pdf.Controls.Add(Me.lstpagespdf)
        Me.pnl_pdf.Controls.Add(Me.cbo_dfxpsopt)
        Me.pnl_pdf.Controls.Add(Me.cbo_wordsaveopt)
        Me.pnl_pdf.Controls.Add(Me.txt_path)
        Me.pnl_pdf.Controls.Add(Me.cbo_fname3)
        Me.pnl_pdf.Controls.Add(Me.cbo_fname2)
        Me.pnl_pdf.Controls.Add(Me.cbo_fname1)
        Me.pnl_pdf.Controls.Add(Me.lbl_saveas)
        Me.pnl_pdf.Controls.Add(Me.cbo_filetype)
        Me.pnl_pdf.Location = New System.Drawing.Point(641, 4)
        Me.pnl_pdf.Name = "pnl_pdf"
        Me.pnl_pdf.Size = New System.Drawing.Size(656, 423)
        Me.pnl_pdf.TabIndex = 43
        Me.pnl_pdf.Visible = False
        '
        'lbl_bereich
        '
        Me.lbl_bereich.AutoSize = True
        Me.lbl_bereich.BackColor = System.Drawing.Color.Transparent
        Me.lbl_bereich.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bereich.Location = New System.Drawing.Point(12, 312)
        Me.lbl_bereich.Name = "lbl_bereich"
        Me.lbl_bereich.Size = New System.Drawing.Size(62, 16)
        Me.lbl_bereich.TabIndex = 84
        Me.lbl_bereich.Text = "Bereich"
        '
        'lbl_opt
        '
        Me.lbl_opt.AutoSize = True
        Me.lbl_opt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_opt.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_opt.Location = New System.Drawing.Point(12, 171)
        Me.lbl_opt.Name = "lbl_opt"
        Me.lbl_opt.Size = New System.Drawing.Size(74, 16)
        Me.lbl_opt.TabIndex = 83
        Me.lbl_opt.Text = "Optionen"
        '
        'lbl_saveunt
        '
        Me.lbl_saveunt.AutoSize = True
        Me.lbl_saveunt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_saveunt.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_saveunt.Location = New System.Drawing.Point(12, 71)
        Me.lbl_saveunt.Name = "lbl_saveunt"
        Me.lbl_saveunt.Size = New System.Drawing.Size(121, 16)
        Me.lbl_saveunt.TabIndex = 82
        Me.lbl_saveunt.Text = "Speichern unter"
        '
        'cbo_wasver
        '
        Me.cbo_wasver.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_wasver.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_wasver.FormattingEnabled = True
        Me.cbo_wasver.HorizontalScrollbar = True
        Me.cbo_wasver.Items.AddRange(New Object() {MyListItem718, MyListItem719, MyListItem720, MyListItem721, MyListItem722, MyListItem723, MyListItem724, MyListItem725, MyListItem726, MyListItem727, MyListItem728, MyListItem729, MyListItem730, MyListItem731, MyListItem732, MyListItem733, MyListItem734, MyListItem735, MyListItem736, MyListItem737, MyListItem738, MyListItem739, MyListItem740, MyListItem741, MyListItem742, MyListItem743, MyListItem744, MyListItem745, MyListItem746, MyListItem747, MyListItem748, MyListItem749, MyListItem750, MyListItem751, MyListItem752, MyListItem753, MyListItem754, MyListItem755, MyListItem756, MyListItem757, MyListItem758, MyListItem759, MyListItem760, MyListItem761, MyListItem762, MyListItem763, MyListItem764, MyListItem765, MyListItem766, MyListItem767, MyListItem768, MyListItem769, MyListItem770, MyListItem771})
        Me.cbo_wasver.Location = New System.Drawing.Point(24, 274)
        Me.cbo_wasver.Name = "cbo_wasver"
        Me.cbo_wasver.PopupListHeight = 200
        Me.cbo_wasver.Size = New System.Drawing.Size(610, 35)
        Me.cbo_wasver.TabIndex = 81
        '
        'nupd_to
        '
        Me.nupd_to.Location = New System.Drawing.Point(583, 367)
        Me.nupd_to.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nupd_to.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupd_to.Name = "nupd_to"
        Me.nupd_to.Size = New System.Drawing.Size(48, 21)
        Me.nupd_to.TabIndex = 80
        Me.nupd_to.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nupd_from
        '
        Me.nupd_from.Location = New System.Drawing.Point(498, 367)
        Me.nupd_from.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nupd_from.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupd_from.Name = "nupd_from"
        Me.nupd_from.Size = New System.Drawing.Size(48, 21)
        Me.nupd_from.TabIndex = 79
        Me.nupd_from.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_pdfto
        '
        Me.lbl_pdfto.AutoSize = True
        Me.lbl_pdfto.Location = New System.Drawing.Point(553, 370)
        Me.lbl_pdfto.Name = "lbl_pdfto"
        Me.lbl_pdfto.Size = New System.Drawing.Size(24, 13)
        Me.lbl_pdfto.TabIndex = 78
        Me.lbl_pdfto.Tag = "1007"
        Me.lbl_pdfto.Text = "Bis:"
        '
        'lbl_pdffrom
        '
        Me.lbl_pdffrom.AutoSize = True
        Me.lbl_pdffrom.Location = New System.Drawing.Point(464, 370)
        Me.lbl_pdffrom.Name = "lbl_pdffrom"
        Me.lbl_pdffrom.Size = New System.Drawing.Size(29, 13)
        Me.lbl_pdffrom.TabIndex = 77
        Me.lbl_pdffrom.Tag = "1006"
        Me.lbl_pdffrom.Text = "Von:"
        '
        'lstpagespdf
        '
        Me.lstpagespdf.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstpagespdf.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstpagespdf.FormattingEnabled = True
        Me.lstpagespdf.HorizontalScrollbar = True
        Me.lstpagespdf.Items.AddRange(New Object() {MyListItem772, MyListItem773, MyListItem774, MyListItem775, MyListItem776, MyListItem777, MyListItem778, MyListItem779, MyListItem780, MyListItem781, MyListItem782, MyListItem783, MyListItem784, MyListItem785, MyListItem786, MyListItem787, MyListItem788, MyListItem789, MyListItem790, MyListItem791, MyListItem792, MyListItem793, MyListItem794, MyListItem795, MyListItem796, MyListItem797, MyListItem798, MyListItem799, MyListItem800, MyListItem801, MyListItem802, MyListItem803, MyListItem804, MyListItem805, MyListItem806, MyListItem807, MyListItem808, MyListItem809, MyListItem810, MyListItem811, MyListItem812, MyListItem813, MyListItem814, MyListItem815, MyListItem816, MyListItem817, MyListItem818, MyListItem819, MyListItem820, MyListItem821, MyListItem822, MyListItem823, MyListItem824, MyListItem825})
        Me.lstpagespdf.Location = New System.Drawing.Point(24, 326)
        Me.lstpagespdf.Name = "lstpagespdf"
        Me.lstpagespdf.PopupListHeight = 200
        Me.lstpagespdf.Size = New System.Drawing.Size(610, 35)
        Me.lstpagespdf.TabIndex = 76
        '
        'cbo_dfxpsopt
        '
        Me.cbo_dfxpsopt.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_dfxpsopt.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_dfxpsopt.FormattingEnabled = True
        Me.cbo_dfxpsopt.HorizontalScrollbar = True
        Me.cbo_dfxpsopt.Items.AddRange(New Object() {MyListItem826, MyListItem827, MyListItem828, MyListItem829, MyListItem830, MyListItem831, MyListItem832, MyListItem833, MyListItem834, MyListItem835, MyListItem836, MyListItem837, MyListItem838, MyListItem839, MyListItem840, MyListItem841, MyListItem842, MyListItem843, MyListItem844, MyListItem845, MyListItem846, MyListItem847, MyListItem848, MyListItem849, MyListItem850, MyListItem851, MyListItem852, MyListItem853, MyListItem854, MyListItem855, MyListItem856, MyListItem857, MyListItem858, MyListItem859, MyListItem860, MyListItem861, MyListItem862, MyListItem863, MyListItem864, MyListItem865, MyListItem866, MyListItem867, MyListItem868, MyListItem869, MyListItem870, MyListItem871, MyListItem872, MyListItem873, MyListItem874, MyListItem875, MyListItem876, MyListItem877, MyListItem878, MyListItem879})
        Me.cbo_dfxpsopt.Location = New System.Drawing.Point(24, 233)
        Me.cbo_dfxpsopt.Name = "cbo_dfxpsopt"
        Me.cbo_dfxpsopt.PopupListHeight = 200
        Me.cbo_dfxpsopt.Size = New System.Drawing.Size(610, 35)
        Me.cbo_dfxpsopt.TabIndex = 75
        '
        'cbo_wordsaveopt
        '
        Me.cbo_wordsaveopt.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_wordsaveopt.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_wordsaveopt.FormattingEnabled = True
        Me.cbo_wordsaveopt.HorizontalScrollbar = True
        Me.cbo_wordsaveopt.Items.AddRange(New Object() {MyListItem880, MyListItem881, MyListItem882, MyListItem883, MyListItem884, MyListItem885, MyListItem886, MyListItem887, MyListItem888, MyListItem889, MyListItem890, MyListItem891, MyListItem892, MyListItem893, MyListItem894, MyListItem895, MyListItem896, MyListItem897, MyListItem898, MyListItem899, MyListItem900, MyListItem901, MyListItem902, MyListItem903, MyListItem904, MyListItem905, MyListItem906, MyListItem907, MyListItem908, MyListItem909, MyListItem910, MyListItem911, MyListItem912, MyListItem913, MyListItem914, MyListItem915, MyListItem916, MyListItem917, MyListItem918, MyListItem919, MyListItem920, MyListItem921, MyListItem922, MyListItem923, MyListItem924, MyListItem925, MyListItem926, MyListItem927, MyListItem928, MyListItem929, MyListItem930, MyListItem931, MyListItem932, MyListItem933})
        Me.cbo_wordsaveopt.Location = New System.Drawing.Point(24, 192)
        Me.cbo_wordsaveopt.Name = "cbo_wordsaveopt"
        Me.cbo_wordsaveopt.PopupListHeight = 200
        Me.cbo_wordsaveopt.Size = New System.Drawing.Size(610, 35)
        Me.cbo_wordsaveopt.TabIndex = 74
        '
        'txt_path
        '
        Me.txt_path.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.txt_path.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_path.FormattingEnabled = True
        Me.txt_path.HorizontalScrollbar = True
        Me.txt_path.Items.AddRange(New Object() {MyListItem934, MyListItem935, MyListItem936, MyListItem937, MyListItem938, MyListItem939, MyListItem940, MyListItem941, MyListItem942, MyListItem943, MyListItem944, MyListItem945, MyListItem946, MyListItem947, MyListItem948, MyListItem949, MyListItem950, MyListItem951, MyListItem952, MyListItem953, MyListItem954, MyListItem955, MyListItem956, MyListItem957, MyListItem958, MyListItem959, MyListItem960, MyListItem961, MyListItem962, MyListItem963, MyListItem964, MyListItem965, MyListItem966, MyListItem967, MyListItem968, MyListItem969, MyListItem970, MyListItem971, MyListItem972, MyListItem973, MyListItem974, MyListItem975, MyListItem976, MyListItem977, MyListItem978, MyListItem979, MyListItem980, MyListItem981, MyListItem982, MyListItem983, MyListItem984, MyListItem985, MyListItem986, MyListItem987})
        Me.txt_path.Location = New System.Drawing.Point(24, 95)
        Me.txt_path.Name = "txt_path"
        Me.txt_path.PopupListHeight = 200
        Me.txt_path.Size = New System.Drawing.Size(610, 35)
        Me.txt_path.TabIndex = 72
        '
        'cbo_fname3
        '
        Me.cbo_fname3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_fname3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_fname3.FormattingEnabled = True
        Me.cbo_fname3.HorizontalScrollbar = True
    End Sub

End Class
