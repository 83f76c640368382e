// Stand-in for the outside date-picker script: only NewCal(id, format), as the From and To boxes call it.
// It opens a native date input beside the box and writes the picked day into the box as dd/mm/yyyy.
function NewCal(id, format) {
    var box = document.getElementById(id) || $('[id$=' + id + ']')[0];
    $('.NewCalPicker').remove();
    var picker = $('<input type="date" class="NewCalPicker" />').insertAfter(box);
    var parts = box.value.split('/');
    if (parts.length === 3) picker.val(parts[2] + '-' + parts[1] + '-' + parts[0]);
    picker.on('change', function () {
        var day = this.value.split('-');
        if (day.length !== 3) return;
        box.value = day[2] + '/' + day[1] + '/' + day[0];
        picker.remove();
    }).focus();
}
