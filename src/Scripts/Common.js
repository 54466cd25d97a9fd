// Shows a message in the page's message area, as the page's ShowMessage does
function ShowError(title, message) {
    $('#divMessage').html(title + ': ' + message).show().delay(6000).fadeOut('slow');
}
